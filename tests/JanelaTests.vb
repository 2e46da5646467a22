''' <summary>
''' Each test opens a real PanelTool through Abrir, disposes it at the end of its Using block, and
''' checks the window only through its named controls. Together they cover the values shown on
''' opening, the two contact-type boxes that clear each other, the connection-type boxes that swap
''' the rivet and weld-zone fields and relabel the element count, the hint shown for the focused
''' box, and the folder chosen in the browse dialog.
''' </summary>
Public Class JanelaTests

    <Fact>
    Sub AbreComOsValoresPadrao()
        Using f = Abrir()
            Assert.Equal("Panel Tool v4.0", f.Text)
            Assert.Equal("700", Ctl(f, "BoxL1C1").Text)
            Assert.Equal("3", Ctl(f, "BoxL5C3").Text)
            Assert.Equal("*.DAT", Ctl(f, "TextBoxDAT").Text)
            ' The row 6 rivet fields start disabled because CheckBoxL1C2 starts checked, and
            ' BoxL10C3 starts disabled because CheckBoxL1C3 starts clear.
            Assert.True(Marcada(f, "CheckBoxL1C2"))
            Assert.True(Marcada(f, "CheckBoxL2C1"))
            Assert.False(Marcada(f, "CheckBoxL1C1"))
            Assert.False(Ctl(f, "BoxL6C1").Enabled)
            Assert.False(Ctl(f, "BoxL10C3").Enabled)
        End Using
    End Sub

    <Fact>
    Sub TipoDeContatoSeExclui()
        Using f = Abrir()
            Marcar(f, "CheckBoxL1C1")
            Assert.False(Marcada(f, "CheckBoxL2C1"))
            Marcar(f, "CheckBoxL2C1")
            Assert.False(Marcada(f, "CheckBoxL1C1"))
        End Using
    End Sub

    <Fact>
    Sub TipoDeLigacaoTrocaOsCamposDoRebiteEDaZTA()
        Using f = Abrir()
            ' Checking CheckBoxL1C3 first shows that switching to rivets also clears and disables
            ' it.
            Marcar(f, "CheckBoxL1C3")
            Marcar(f, "CheckBoxL2C2")
            Assert.False(Marcada(f, "CheckBoxL1C2"))
            Assert.True(Ctl(f, "BoxL6C1").Enabled And Ctl(f, "BoxL6C2").Enabled And Ctl(f, "BoxL6C3").Enabled)
            Assert.False(Marcada(f, "CheckBoxL1C3"))
            Assert.False(Ctl(f, "CheckBoxL1C3").Enabled)
            Assert.False(Ctl(f, "BoxL10C3").Enabled)
            Assert.Equal("EL entre rebites", Ctl(f, "LabelL9C3").Text)

            ' Switching back disables row 6 again and re-enables CheckBoxL1C3.
            Marcar(f, "CheckBoxL1C2")
            Assert.False(Marcada(f, "CheckBoxL2C2"))
            Assert.False(Ctl(f, "BoxL6C1").Enabled Or Ctl(f, "BoxL6C2").Enabled Or Ctl(f, "BoxL6C3").Enabled)
            Assert.True(Ctl(f, "CheckBoxL1C3").Enabled)
            Assert.Equal("EL ao longo do painel", Ctl(f, "LabelL9C3").Text)
        End Using
    End Sub

    <Fact>
    Sub ZTAHabilitaLarguraEFator()
        Using f = Abrir()
            Marcar(f, "CheckBoxL1C3")
            Assert.True(Ctl(f, "BoxL10C3").Enabled And Ctl(f, "BoxL11C3").Enabled)
            Marcar(f, "CheckBoxL1C3", False)
            Assert.False(Ctl(f, "BoxL10C3").Enabled Or Ctl(f, "BoxL11C3").Enabled)
        End Using
    End Sub

    <Fact>
    Sub CaixaComFocoMostraSuaDica()
        Using f = Abrir()
            Assert.Equal("Comprimento do painel", Focar(f, "BoxL1C1"))
            Assert.Equal("Número de elementos ao longo do painel", Focar(f, "BoxL9C3"))
            Marcar(f, "CheckBoxL2C2")
            ' Focusing another box first lets BoxL9C3 gain focus anew, so its hint is read after
            ' the relabel.
            Focar(f, "BoxL1C1")
            Assert.Equal("Número de elementos entre rebites", Focar(f, "BoxL9C3"))
        End Using
    End Sub

    <Fact>
    Sub ProcurarMostraAPastaEscolhida()
        Using f = Abrir()
            ' The browse dialog is not a message box, so Clicar passes it to this action, which
            ' selects Personal under the tree's root and presses OK.
            Clicar(f, "ButtonDIR", Sub(dialogo)
                                       Dim arvore = dialogo.Controls.OfType(Of TreeView)().First()
                                       arvore.SelectedNode = arvore.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Personal")
                                       dialogo.Controls.OfType(Of Button)().First(Function(c) c.Text = "OK").PerformClick()
                                   End Sub)
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Ctl(f, "LabelDIR").Text)
        End Using
    End Sub

End Class
