''' <summary>
''' Each test fills the window, clicks "Gerar DAT" and reads the deck it wrote. The counts follow
''' from the mesh: nn1_x = EL da flange + 1 columns under each stiffener, nn1_y rows, nn2_x =
''' EL entre reforçadores + 1 columns between stiffeners, n_ref = 2 stiffeners.
''' </summary>
Public Class GerarDatTests
    Implements IDisposable

    ReadOnly pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Sub New()
        IO.Directory.CreateDirectory(pasta)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(pasta, True)
    End Sub

    Function Gerar(ByVal f As Form, ByVal nome As String) As List(Of String)
        Ctl(f, "LabelDIR").Text = pasta
        Ctl(f, "TextBoxDAT").Text = nome
        Return Clicar(f, "ButtonDAT")
    End Function

    ''' <summary>
    ''' Generates the deck from the window, which must say it was written, closes the window and
    ''' returns the deck's lines.
    ''' </summary>
    Function GerarDeck(ByVal f As PanelTool, ByVal nome As String) As String()
        Using f
            Assert.Equal({"Arq " & nome & ": GERADO"}, Gerar(f, nome))
        End Using
        Return IO.File.ReadAllLines(IO.Path.Combine(pasta, nome))
    End Function

    Shared Function Cartoes(ByVal deck As String(), ByVal cartao As String) As String()
        Return deck.Where(Function(l) l.StartsWith(cartao & ",")).ToArray()
    End Function

    ''' <summary>
    ''' The given field of each card, e.g. 2 for the first grid of an RBE2 or a CELAS2.
    ''' </summary>
    Shared Function Campo(ByVal deck As String(), ByVal cartao As String, ByVal i As Integer) As Integer()
        Return Cartoes(deck, cartao).Select(Function(l) CInt(l.Split(","c)(i))).ToArray()
    End Function

    ''' <summary>
    ''' FSW with nn1_x = 5, nn1_y = 5, nn2_x = 5.
    ''' </summary>
    Function AbrirFSW() As PanelTool
        Dim f = Abrir()
        Preencher(f, "BoxL5C3=2", "BoxL7C3=4", "BoxL8C3=4", "BoxL9C3=4")
        Return f
    End Function

    ''' <summary>
    ''' Rivets d = 5, p = 4 on a = 110: the largest count whose pitch 110 / n is at least 20 is
    ''' n_reb = 5; 2 elements between rivets give nn1_y = 2 * 5 + 1 = 11 rows, nn1_x = 5.
    ''' </summary>
    Function AbrirRebite() As PanelTool
        Dim f = Abrir()
        Marcar(f, "CheckBoxL2C2")
        Preencher(f, "BoxL1C1=110", "BoxL6C1=5", "BoxL6C2=4", "BoxL5C3=2", "BoxL7C3=4", "BoxL8C3=4", "BoxL9C3=2")
        Return f
    End Function

    ''' <summary>
    ''' Grids 2 * 25 skin + 2 * 25 foot + 3 * 5 between + 2 * 4 * 5 web = 155; plates 32 + 32 + 4 * 4
    ''' + 32 = 112; one bar per web row, 2 * 4 = 8. One weld tie per row: 10 RBE2, 50 - 10 CGAP.
    ''' Written under a culture with a decimal comma, which must not split a number in two fields.
    ''' </summary>
    <Fact>
    Sub ContatoNaoLinearFSW()
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        Dim deck As String()
        Try
            deck = GerarDeck(AbrirFSW(), "NLFSW.DAT")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Equal("SOL 105", deck(0))
        Assert.Contains("SPC = 1", deck)
        Assert.DoesNotContain("MPC = 2", deck)
        Assert.Equal(155, Cartoes(deck, "GRID").Length)
        Assert.Equal(112, Cartoes(deck, "CQUAD4").Length)
        Assert.Equal(8, Cartoes(deck, "CBAR").Length)
        Assert.Equal(40, Cartoes(deck, "CGAP").Length)
        Assert.Equal({3, 8, 13, 18, 23, 28, 33, 38, 43, 48}, Campo(deck, "RBE2", 2))
        Assert.All(Cartoes(deck, "GRID"), Sub(l) Assert.Equal(7, l.Split(","c).Length))
        ' A card that goes on, PBAR's first two lines among them, has its "+" in field 10.
        Assert.All(deck.Where(Function(l) l.EndsWith("+")), Sub(l) Assert.Equal(10, l.Split(","c).Length))
    End Sub

    ''' <summary>
    ''' Rivets at the middle column of rows 2, 4, ... 10 of each stiffener (nodes 8 to 48 and 63 to
    ''' 103), three springs each; ties at the middle of the first and last rows (3, 53, 58, 108);
    ''' gaps for the other 2 * (55 - 2 - 5) = 96 pairs.
    ''' </summary>
    <Fact>
    Sub ContatoNaoLinearRebite()
        Dim deck = GerarDeck(AbrirRebite(), "NLREB.DAT")
        Assert.Equal({8, 18, 28, 38, 48, 63, 73, 83, 93, 103}, Campo(deck, "CELAS2", 3).Distinct())
        Assert.Equal(30, Cartoes(deck, "CELAS2").Length)
        Assert.Equal({3, 53, 58, 108}, Campo(deck, "RBE2", 2))
        Assert.Equal(96, Cartoes(deck, "CGAP").Length)
    End Sub

    ''' <summary>
    ''' Every pair but the 10 weld ties gets its two scalar points: 50 - 10 = 40 of each card.
    ''' </summary>
    <Fact>
    Sub ContatoLinearFSW()
        Dim f = AbrirFSW()
        Marcar(f, "CheckBoxL1C1")
        Dim deck = GerarDeck(f, "LFSW.DAT")
        Assert.Contains("SPC = 20", deck)
        Assert.Contains("MPC = 2", deck)
        Assert.Contains("SPCADD,20,1,2", deck)
        Assert.Empty(Cartoes(deck, "CGAP"))
        Assert.Equal(10, Cartoes(deck, "RBE2").Length)
        Assert.Equal(40, Cartoes(deck, "SPOINT").Length)
        Assert.Equal(40, Cartoes(deck, "SUPORT").Length)
        Assert.Equal(40, Cartoes(deck, "SPC").Count(Function(l) l.StartsWith("SPC,2,")))
        Assert.Equal(40, Cartoes(deck, "MPC").Length)
        ' Scalar points follow the last grid, 155.
        Assert.Equal("SPOINT,156,157", Cartoes(deck, "SPOINT")(0))
    End Sub

    <Fact>
    Sub ContatoLinearRebite()
        Dim f = AbrirRebite()
        Marcar(f, "CheckBoxL1C1")
        Dim deck = GerarDeck(f, "LREB.DAT")
        Assert.Equal({8, 18, 28, 38, 48, 63, 73, 83, 93, 103}, Campo(deck, "CELAS2", 3).Distinct())
        Assert.Equal({3, 53, 58, 108}, Campo(deck, "RBE2", 2))
        Assert.Equal(96, Cartoes(deck, "SPOINT").Length)
        Assert.Empty(Cartoes(deck, "CGAP"))
    End Sub

    ''' <summary>
    ''' Weld width 1 with A = 5.08, t_A = 1.27 gives nn1_x = 5.08 / 1.27 + 1 = 5, whatever the flange
    ''' count says: the middle three columns are tied, 3 * 10 RBE2, and 2 * 10 CGAP remain.
    ''' </summary>
    <Fact>
    Sub FSWComZTA()
        Dim f = AbrirFSW()
        Marcar(f, "CheckBoxL1C3")
        Preencher(f, "BoxL3C1=5.08", "BoxL7C3=2", "BoxL10C3=1", "BoxL11C3=0.5")
        Dim deck = GerarDeck(f, "ZTA.DAT")
        Assert.Equal(30, Cartoes(deck, "RBE2").Length)
        Assert.Equal({2, 3, 4, 7, 8, 9}, Campo(deck, "RBE2", 2).Take(6))
        Assert.Equal(20, Cartoes(deck, "CGAP").Length)
        Assert.StartsWith("MAT1,3,3.5510E+4,", Cartoes(deck, "MAT1")(2))

        ' Weld width 0 keeps the flange count and one tie per row, in linear contact too.
        f = AbrirFSW()
        Marcar(f, "CheckBoxL1C1")
        Marcar(f, "CheckBoxL1C3")
        Preencher(f, "BoxL10C3=0", "BoxL11C3=1")
        deck = GerarDeck(f, "ZTA0.DAT")
        Assert.Equal({3, 8, 13, 18, 23, 28, 33, 38, 43, 48}, Campo(deck, "RBE2", 2))
    End Sub

    <Fact>
    Sub CampoInvalidoNaoGeraArquivo()
        Using f = Abrir()
            Preencher(f, "BoxL1C1=0")
            Assert.Equal({"Var a: REAL > 0"}, Gerar(f, "A.DAT"))
            ' One element between stiffeners leaves a bay with no interior nodes.
            Preencher(f, "BoxL1C1=700", "BoxL8C3=1")
            Assert.Equal({"Var EL entre reforçadores: INTEIRO > 1"}, Gerar(f, "UM.DAT"))
            ' With a weld width, an empty t_A is reported, not divided by.
            Marcar(f, "CheckBoxL1C3")
            Preencher(f, "BoxL8C3=48", "BoxL3C2=", "BoxL10C3=1", "BoxL11C3=1")
            Assert.Equal({"Var t_A: REAL > 0"}, Gerar(f, "TA.DAT"))
            Preencher(f, "BoxL3C2=1.27", "BoxL9C3=3")
            Marcar(f, "CheckBoxL2C2")
            Assert.Equal({"Var EL entre rebites: INTEIRO PAR > 0"}, Gerar(f, "REB.DAT"))
            Marcar(f, "CheckBoxL1C2")
            Preencher(f, "BoxL9C3=4")
            Assert.Equal({"ARQUIVO INVÁLIDO"}, Gerar(f, "*.DAT"))
            Ctl(f, "TextBoxDAT").Text = "SEM.DAT"
            Ctl(f, "LabelDIR").Text = ""
            Assert.Equal({"CAMINHO INVÁLIDO"}, Clicar(f, "ButtonDAT"))
        End Using
        Assert.Empty(IO.Directory.GetFiles(pasta))
    End Sub

End Class
