''' <summary>
''' Opens a real PanelTool and drives its controls by name, as a user would.
''' </summary>
Module Janela

    Function Abrir() As PanelTool
        Dim f As New PanelTool()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Ctl(ByVal f As Form, ByVal nome As String) As Control
        Return f.Controls(nome)
    End Function

    Function Marcada(ByVal f As Form, ByVal nome As String) As Boolean
        Return CType(Ctl(f, nome), CheckBox).Checked
    End Function

    Sub Marcar(ByVal f As Form, ByVal nome As String, Optional ByVal valor As Boolean = True)
        CType(Ctl(f, nome), CheckBox).Checked = valor
    End Sub

    ''' <summary>
    ''' Each campo is "BoxName=text".
    ''' </summary>
    Sub Preencher(ByVal f As Form, ByVal ParamArray campos() As String)
        For Each campo In campos
            Dim partes = campo.Split("="c)
            Ctl(f, partes(0)).Text = partes(1)
        Next
    End Sub

    Function Focar(ByVal f As Form, ByVal nome As String) As String
        Ctl(f, nome).Focus()
        Application.DoEvents()
        Return Ctl(f, "Hint").Text
    End Function

    ''' <summary>
    ''' Clicks the button and answers every form that opens over the window while it runs: a
    ''' message box is closed and what it said is returned; any other form goes to acao.
    ''' </summary>
    Function Clicar(ByVal f As Form, ByVal botao As String, Optional ByVal acao As Action(Of Form) = Nothing) As List(Of String)
        Dim ditos As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each outra As Form In Application.OpenForms
                                   If outra IsNot f Then
                                       Dim texto = outra.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       If texto IsNot Nothing Then
                                           ditos.Add(CStr(texto.GetValue(outra)))
                                           outra.Close()
                                       ElseIf acao IsNot Nothing Then
                                           acao(outra)
                                       End If
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        CType(Ctl(f, botao), Button).PerformClick()
        t.Stop()
        t.Dispose()
        Return ditos
    End Function

End Module
