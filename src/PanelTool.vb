Public Class PanelTool


    ''' <summary>
    ''' Reads every box into the shared fields, then checks them. Every failed check shows its own
    ''' message and clears dados_OK, so all errors appear in one pass. The fields are set before the
    ''' checks, so they can hold rejected values. dados_OK is only ever cleared and arq_OK only ever
    ''' set here; the caller passes True and False.
    ''' </summary>
    Sub Dados(ByRef dados_OK As Boolean, ByRef arq_OK As Boolean)
        'TIPO DE CONTATO
        If CheckBoxL1C1.Checked = True Then
            ' Only linear contact gives 0; if both boxes are cleared, the nonlinear gap path is
            ' taken.
            gap_type = 0
        Else
            gap_type = 1
        End If

        'TIPO DE CONEXÃO
        If CheckBoxL1C2.Checked = True Then
            ' If both connection boxes are cleared, the rivet path is taken.
            cnx_type = "FSW"
        Else
            cnx_type = "Rebite"
        End If

        'INPUT DAS VARIÁVEIS
        a = Val(BoxL1C1.Text)
        b = Val(BoxL2C1.Text)
        h = Val(BoxL1C2.Text)
        E_rev = Val(BoxL1C3.Text)
        v_rev = Val(BoxL2C3.Text)

        If Val(BoxL1C1.Text) <= 0 Then
            MessageBox.Show("Var a: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL2C1.Text) <= 0 Then
            MessageBox.Show("Var b: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL1C2.Text) <= 0 Then
            MessageBox.Show("Var h: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL1C3.Text) <= 0 Then
            MessageBox.Show("Var E_rev: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL2C3.Text) <= 0 Then
            MessageBox.Show("Var v_rev: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        'INPUT DAS VARIÁVEIS
        Dim_A = Val(BoxL3C1.Text)
        Dim_B = Val(BoxL4C1.Text)
        Dim_C = Val(BoxL5C1.Text)
        Dim_tA = Val(BoxL3C2.Text)
        Dim_tB = Val(BoxL4C2.Text)
        Dim_tC = Val(BoxL5C2.Text)
        E_ref = Val(BoxL3C3.Text)
        v_ref = Val(BoxL4C3.Text)
        ' CInt rounds a fractional count; the check below still rejects it because it tests the
        ' raw value.
        n_ref = CInt(Val(BoxL5C3.Text))

        If Val(BoxL3C1.Text) <= 0 Then
            MessageBox.Show("Var A: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL4C1.Text) <= 0 Then
            MessageBox.Show("Var B: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL5C1.Text) <= 0 Then
            MessageBox.Show("Var C: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL3C2.Text) <= 0 Then
            MessageBox.Show("Var t_A: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL4C2.Text) <= 0 Then
            MessageBox.Show("Var t_B: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL5C2.Text) <= 0 Then
            MessageBox.Show("Var t_C: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL3C3.Text) <= 0 Then
            MessageBox.Show("Var E_ref: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If Val(BoxL4C3.Text) <= 0 Then
            MessageBox.Show("Var v_ref: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        ' n_ref must exceed 1 because stiffener positions divide by n_ref - 1.
        If Val(BoxL5C3.Text) <= 1 Or Val(BoxL5C3.Text) <> Math.Round(Val(BoxL5C3.Text)) Then
            MessageBox.Show("Var n_ref: INTEIRO > 1", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        'INPUT DAS VARIÁVEIS
        d_reb = Val(BoxL6C1.Text)
        s_reb = Val(BoxL6C2.Text)
        E_reb = Val(BoxL6C3.Text)

        If cnx_type = "Rebite" Then
            If Val(BoxL6C1.Text) <= 0 Then
                MessageBox.Show("Var d: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dados_OK = False
            End If

            If Val(BoxL6C2.Text) <= 0 Then
                MessageBox.Show("Var p: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dados_OK = False
            End If

            If Val(BoxL6C3.Text) <= 0 Then
                MessageBox.Show("Var E_reb: REAL > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dados_OK = False
            End If
        End If

        'NÚMERO DE ELEMENTOS DA MALHA VARIÁVEL DE ZTA
        lZTA = CInt(Val(BoxL10C3.Text))
        kz = 1
        If CheckBoxL1C3.Checked = True Then
            If lZTA > 0 And Dim_tA > 0 Then
                ' Sizes flange columns so one element spans about lZTA * t_A. Example: A = 19.05,
                ' t_A = 1.27, lZTA = 1 gives 15 + 1 = 16, then 17 below.
                nn1_x = CInt(Math.Round(Dim_A / (lZTA * Dim_tA)) + 1)
            Else
                nn1_x = CInt(Val(BoxL7C3.Text) + 1)
            End If
            ' nn1_x must be odd so that a middle column (nn1_x - 1) / 2 + 1 exists for the weld or
            ' rivet line.
            If nn1_x Mod 2 = 0 Then nn1_x += 1
            kz = Val(BoxL11C3.Text)
        Else
            nn1_x = CInt(Val(BoxL7C3.Text) + 1)
        End If
        nn2_x = CInt(Val(BoxL8C3.Text) + 1)

        If cnx_type = "FSW" Then
            nn1_y = CInt(Val(BoxL9C3.Text) + 1)
        Else
            ' For rivets the box counts elements between rivets; nn1_y is derived from it in Var.
            nnreb = CInt(Val(BoxL9C3.Text))
        End If

        ' An even count makes nn1_x = count + 1 odd.
        If Val(BoxL7C3.Text) <= 0 Or Val(BoxL7C3.Text) <> Math.Round(Val(BoxL7C3.Text)) Or Val(BoxL7C3.Text) Mod 2 <> 0 Then
            MessageBox.Show("Var EL da flange: INTEIRO PAR > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        ' At least two, so that each bay has interior nodes between the stiffener blocks.
        If Val(BoxL8C3.Text) <= 1 Or Val(BoxL8C3.Text) <> Math.Round(Val(BoxL8C3.Text)) Then
            MessageBox.Show("Var EL entre reforçadores: INTEIRO > 1", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        If cnx_type = "FSW" And (Val(BoxL9C3.Text) <= 0 Or Val(BoxL9C3.Text) <> Math.Round(Val(BoxL9C3.Text))) Then
            MessageBox.Show("Var EL ao longo do painel: INTEIRO > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        ' Even, so the first rivet can sit nnreb / 2 rows in.
        If cnx_type = "Rebite" And (Val(BoxL9C3.Text) <= 0 Or Val(BoxL9C3.Text) <> Math.Round(Val(BoxL9C3.Text)) Or Val(BoxL9C3.Text) Mod 2 <> 0) Then
            MessageBox.Show("Var EL entre rebites: INTEIRO PAR > 0", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        'LARGURA DA JUNTA
        If CheckBoxL1C3.Checked = True Then
            If Val(BoxL10C3.Text) < 0 Or Val(BoxL10C3.Text) <> Math.Round(Val(BoxL10C3.Text)) Then
                MessageBox.Show("Largura da solda: 0, 1, 2 ou 3", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dados_OK = False
            End If
            If Val(BoxL11C3.Text) < 0 Or Val(BoxL11C3.Text) > 1 Then
                MessageBox.Show("Var kz: 0 <=  REAL <= 1", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dados_OK = False
            End If
        End If

        'FCR
        FCR = Val(BoxL12C3.Text)
        If Val(BoxL12C3.Text) < 0 Or Val(BoxL12C3.Text) > 1 Then
            MessageBox.Show("Var FCR: 0 <=  REAL <= 1", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dados_OK = False
        End If

        'DISCO
        dir_name = LabelDIR.Text + "\"
        arq_name = TextBoxDAT.Text

        If dir_name = "\" Then MessageBox.Show("CAMINHO INVÁLIDO", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        If arq_name = "*.DAT" Then MessageBox.Show("ARQUIVO INVÁLIDO", "Ops!!!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        ' Accepted only when a folder was picked and the placeholder name was replaced.
        If dir_name <> "\" And arq_name <> "*.DAT" Then arq_OK = True

    End Sub
    ''' <summary>
    ''' Derives the stiffener section sizes, the rivet count and stiffnesses, and the nodal load
    ''' shares from the fields set by Dados. Each sig value is a node's share of load: the plate
    ''' area it stands for over A_painel, divided by the element columns that carry it. FCR scales
    ''' the stiffener part; with FCR = 0 only the skin carries load. Example with the default b =
    ''' 840, h = 1, n_ref = 3, FCR = 0: A_painel = 840, sigentref = (840 - 55.245) / (48 * 2 * 840)
    ''' ≈ 0.00973, sigsobref = 18.415 / (4 * 840) ≈ 0.00548. J_flange keeps the n = 1 and n = 3
    ''' terms (3^5 = 243) of the series for a solid rectangle. rig_ax uses the distance between skin
    ''' and foot mid-planes as spring length.
    ''' </summary>
    Sub Var()
        'Pi
        Dim pii As Double = 3.141592654

        'Declaração de variáveis
        'geometria do reforçador
        b_aba = Dim_A - 0.5 * Dim_tB
        h_aba = Dim_tA
        ' Widths run to the mid-planes of the adjoining plates. Defaults: b_aba = 19.05 - 0.635 =
        ' 18.415 and b_alma = 19.05 - 0.635 - 1.5 = 16.915.
        b_alma = Dim_B - 0.5 * Dim_tA - 0.5 * Dim_tC
        h_alma = Dim_tB
        b_flange = Dim_C - 0.5 * Dim_tB
        h_flange = Dim_tC

        'área e momentos de inércia da flange
        A_flange = b_flange * h_flange
        Iz_flange = b_flange * h_flange ^ 3 / 12
        Iy_flange = h_flange * b_flange ^ 3 / 12

        'constante de torção J da flange
        J_flange = (1 - ((192 * h_flange) / (pii ^ 5 * b_flange)) * (Math.Tanh((pii * b_flange) / (2 * h_flange)) + Math.Tanh((3 * pii * b_flange) / (2 * h_flange)) / 243)) * (h_flange ^ 3 * b_flange / 3)

        'para contato linear com rebites
        If cnx_type = "Rebite" Then

            'número de rebites sob o reforçador
            n_reb = 2
            ' Finds the first count whose pitch a / n_reb falls below s_reb * d_reb, then steps
            ' back one. That leaves the largest count whose pitch is at least p * d. Example: a =
            ' 700, d = 4, p = 4 gives a limit of 16; the loop stops at 44 (15.9) and keeps 43
            ' (16.28). nn1_y then becomes nnreb rows per pitch plus one, e.g. 4 * 43 + 1 = 173. If
            ' a / 2 is already below the limit, the result is 1.
            Do Until a / n_reb < s_reb * d_reb
                n_reb += 1
            Loop
            n_reb = n_reb - 1

            'número de elementos de conexão sob o revestimento
            nn1_y = nnreb * n_reb + 1

            'EQUAÇÕES DE RIGIDEZ
            'rigidez axial
            rig_ax = E_reb * (pii * d_reb ^ 2 / 4) / (0.5 * (h + h_aba))

            'rigidez translacional
            rig_tr = (5 / (d_reb * E_reb) + 0.8 * (1 / (h * E_rev) + 1 / (h_aba * E_ref))) ^ (-1)

        End If

        'EQUAÇÕES DE TENSÃO
        'área do painel
        A_painel = b * h + FCR * n_ref * (b_aba * h_aba + b_alma * h_alma + A_flange)

        'tensão no revestimento entre reforçadores
        sigentref = (b - n_ref * b_aba) * h / ((nn2_x - 1) * (n_ref - 1) * A_painel)

        'tensão no revestimento sob reforçadores
        sigsobref = b_aba * h / ((nn1_x - 1) * A_painel)

        'tensão na aba dos reforçadores
        sigaba = FCR * b_aba * h_aba / ((nn1_x - 1) * A_painel)

        'tensão na alma dos reforçadores
        sigalma = FCR * b_alma * h_alma / ((nn1_x - 1) * A_painel)

        'tensão na flange dos reforçadores
        sigflange = FCR * A_flange / A_painel

    End Sub
    Sub Mat()
        'DADOS DOS MATERIAIS
        'material 1: revestimento
        Coment("material 1: revestimento")
        MAT1(1, E_rev, v_rev)

        'material 2: reforçador
        Coment("material 2: reforçador")
        MAT1(2, E_ref, v_ref)

        'material 3: ZTA
        Coment("material 3: ZTA")
        ' With ZTA off kz stays 1, so this equals material 2.
        MAT1(3, kz * E_ref, v_ref)
    End Sub
    Sub Prop()
        'DADOS DAS PROPRIEDADES
        'propriedade 1: revestimento
        Coment("propriedade 1: revestimento")
        PSHELL(1, 1, h)

        'propriedade 2: aba do reforçador
        Coment("propriedade 2: aba do reforçador")
        ' The foot uses material 3, so kz softens the whole foot, while the web keeps material 2.
        PSHELL(2, 3, h_aba)

        'propriedade 3: alma do reforçador
        Coment("propriedade 3: alma do reforçador")
        PSHELL(3, 2, h_alma)

        'propriedade 4:  flange do reforçador
        Coment("propriedade 4:  flange do reforçador")
        PBAR(4, 2, A_flange, Iz_flange, Iy_flange, J_flange, h_flange, b_flange)

        'propriedade 5: contato
        Coment("propriedade 5: contato")
        PGAP(5, 1000000)
    End Sub
    ''' <summary>
    ''' Skin under the stiffeners: n_ref blocks of nn1_y rows by nn1_x columns. Called first with
    ''' ndmax = 0, so ids run from 1 to n_ref * nn1_y * nn1_x.
    ''' </summary>
    Sub NdRevSobRef(ByRef ndmax As Integer)
        'GERAÇÃO DAS MALHAS
        'Nós do revestimento sob os reforçadores
        Coment("nós do revestimento sob reforçadores")

        Dim x0 As Double ' posição inicial do reforçador no sentido x
        Dim ds1_x As Double ' distanciamento de elementos de placa do revestimento no sentido x
        Dim ds1_y As Double ' distanciamento de elementos de placa do revestimento no sentido y
        Dim x As Double, y As Double ' coordenadas
        Dim i As Integer, j As Integer, ix As Integer

        'distanciamento de elementos
        ds1_x = (b_aba) / (nn1_x - 1)  'distanciamento dos nós do revestimento sob o reforçador sentido x
        ds1_y = a / (nn1_y - 1)       'distanciamento dos nós do revestimento sob o reforçador sentido y

        'grid
        For i = 1 To n_ref
            For j = 1 To nn1_y
                ' First stiffener starts at x = 0 and the last ends at x = b. Example b = 840,
                ' b_aba = 18.415, n_ref = 3: x0 = 0, 410.79, 821.585.
                x0 = (b - b_aba) * (i - 1) / (n_ref - 1)
                For ix = 1 To nn1_x
                    ndmax = ndmax + 1
                    x = (ix - 1) * ds1_x + x0
                    y = (j - 1) * ds1_y
                    GRID(ndmax, x, y, 0)
                Next ix
            Next j
        Next i

    End Sub
    Sub ElRevSobRef(ByRef ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)
        'Elementos do revestimento sob reforçadores
        Coment("elementos do revestimento sob reforçadores")

        Dim aux As Integer 'contador de elementos
        Dim i As Integer, j As Integer, ix As Integer 'índices dos for
        Dim n1 As Integer, n2 As Integer, n3 As Integer, n4 As Integer 'nós

        aux = elmax
        For i = 1 To n_ref
            For j = 1 To nn1_y - 1
                For ix = 1 To nn1_x - 1
                    aux = aux + 1
                    ' Ids assume the block starts at 1, as NdRevSobRef runs first.
                    n1 = (i - 1) * nn1_y * nn1_x + (j - 1) * nn1_x + ix
                    n2 = (i - 1) * nn1_y * nn1_x + (j - 1) * nn1_x + ix + 1
                    n3 = n2 + nn1_x
                    n4 = n1 + nn1_x
                    CQUAD4(aux, 1, n1, n2, n3, n4)
                Next ix
            Next j
        Next i

        elmax = aux
        ndelmax = ndmax

    End Sub
    ''' <summary>
    ''' Same grid as the skin below, lifted to the foot mid-plane 0.5 * (h + h_aba). The foot node
    ''' above skin node i is n_ref * nn1_y * nn1_x + i, and every connection routine relies on that.
    ''' </summary>
    Sub NdAbaRef(ByRef ndmax As Integer)
        Coment("nós da aba dos reforçadores")

        Dim x0 As Double ' posição inicial do reforçador no sentido x
        Dim ds2_x As Double ' distanciamento de elementos de placa da aba dos reforçadores
        Dim ds2_y As Double ' distanciamento de elementos de placa da aba dos reforçadores
        Dim x As Double, y As Double ' coordenadas
        Dim i As Integer, j As Integer, ix As Integer 'índices dos for

        'distanciamento de elementos
        ds2_x = (b_aba) / (nn1_x - 1)  'distanciamento longitudinal dos elementos de placa
        ds2_y = a / (nn1_y - 1)        'distanciamento transversal dos elementos de placa

        'grid
        For i = 1 To n_ref
            For j = 1 To nn1_y
                x0 = (b - b_aba) * (i - 1) / (n_ref - 1)
                For ix = 1 To nn1_x
                    ndmax = ndmax + 1
                    x = (ix - 1) * ds2_x + x0
                    y = (j - 1) * ds2_y
                    GRID(ndmax, x, y, 0.5 * (h + h_aba))
                Next ix
            Next j
        Next i
    End Sub
    Sub ElAbaRef(ByVal ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)

        'Elementos da aba dos reforçadores
        Coment("elementos da aba dos reforçadores")

        Dim aux As Integer 'contador de elementos
        Dim i As Integer, j As Integer, ix As Integer 'índices dos for
        Dim n1 As Integer, n2 As Integer, n3 As Integer, n4 As Integer 'nós

        aux = elmax
        For i = 1 To n_ref
            For j = 1 To nn1_y - 1
                For ix = 1 To nn1_x - 1
                    aux = aux + 1
                    ' ndelmax still holds the end of the skin block set by ElRevSobRef.
                    n1 = ndelmax + (i - 1) * nn1_y * nn1_x + (j - 1) * nn1_x + ix
                    n2 = ndelmax + (i - 1) * nn1_y * nn1_x + (j - 1) * nn1_x + ix + 1
                    n3 = n2 + nn1_x
                    n4 = n1 + nn1_x
                    CQUAD4(aux, 2, n1, n2, n3, n4)
                Next ix
            Next j
        Next i

        elmax = aux
        ndelmax = ndmax

    End Sub
    Sub ElCnxNLFSW(ByVal ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)
        Coment("elementos de conexão reforçador/revestimento para o processo FSW: contato não linear")

        'ELEMENTOS DE CONTATO
        Dim aux As Integer 'contador de elementos
        Dim i As Integer 'índice do for
        Dim n_sec1 As Integer ' seção transversal do primeiro elemento após contato
        Dim no1 As Integer, no2 As Integer 'nós

        aux = elmax
        ' Middle column of row 1. After each row's tie it moves on by nn1_x. Blocks are stored row
        ' by row, so it steps straight into the next stiffener. Example nn1_x = 5: nodes 3, 8, 13.
        n_sec1 = (nn1_x - 1) / 2 + 1

        For i = 1 To n_ref * nn1_y * nn1_x
            no1 = i
            no2 = n_ref * nn1_y * nn1_x + i
            'for do primeiro elemento de zta
            If CheckBoxL1C3.Checked And lZTA > 0 Then
                If i <> n_sec1 And i <> n_sec1 - 1 And i <> n_sec1 + 1 Then
                    aux += 1
                    CGAP(aux, 5, no1, no2)
                ElseIf i = n_sec1 Or i = n_sec1 - 1 Or i = n_sec1 + 1 Then
                    aux += 1
                    RBE2(aux, no1, 123, no2)
                    If i = n_sec1 + 1 Then n_sec1 = n_sec1 + nn1_x 'próximo trecho de solda
                End If
            End If

            'FOR quando é contato normal
            If (Not CheckBoxL1C3.Checked) Or lZTA = 0 Then
                If i <> n_sec1 Then
                    aux += 1
                    CGAP(aux, 5, no1, no2)
                ElseIf i = n_sec1 Then
                    aux = aux + 1
                    RBE2(aux, no1, 123, no2)
                    n_sec1 = n_sec1 + nn1_x 'próximo trecho de solda
                End If
            End If

        Next i

        elmax = aux
        ndelmax = ndmax
    End Sub
    ''' <summary>
    ''' Skin and foot are tied rigidly only at the middle of the first and last rows of each
    ''' stiffener. Each rivet is three springs: two in-plane ones with rig_tr and one normal with
    ''' rig_ax. Every other node pair gets a gap element.
    ''' </summary>
    Sub ElCnxNLReb(ByVal ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)
        Coment("elementos de conexão reforçador/revestimento por meio de rebites: contato não linear")

        'ELEMENTOS DE CONTATO
        Dim aux As Integer 'contador de elementos
        Dim i As Integer 'índice do for
        Dim n_sec1 As Integer ' seção transversal do primeiro rebite
        Dim no1 As Integer, no2 As Integer 'nós

        aux = elmax

        ' First rivet sits in the middle column, nnreb / 2 rows from the panel end, then one every
        ' nnreb rows, giving n_reb rivets centred in their pitches. Example nn1_x = 5, nnreb = 4:
        ' nodes 13, 33, 53 and so on.
        n_sec1 = (nn1_x - 1) / 2 + 1 + nnreb * nn1_x / 2
        Dim n_sec3 As Integer ' seção transversal do primeiro elemento após contato
        n_sec3 = (nn1_x - 1) / 2 + 1

        Dim aux3 As Integer = 1
        For i = 1 To n_ref * nn1_y * nn1_x
            no1 = i
            no2 = n_ref * nn1_y * nn1_x + i

            'caso simples de malha sem zta
            If i <> n_sec3 Then
                If i <> n_sec1 Then  'não é rebite
                    aux += 1
                    CGAP(aux, 5, no1, no2)

                Else                    'é rebite
                    aux += 1
                    CELAS2(aux, rig_tr, no1, 1, no2, 1)
                    aux += 1
                    CELAS2(aux, rig_tr, no1, 2, no2, 2)
                    aux += 1
                    CELAS2(aux, rig_ax, no1, 3, no2, 3)
                    n_sec1 += nnreb * nn1_x 'próximo trecho de rebite
                End If

            ElseIf i = n_sec3 Then
                aux += 1
                RBE2(aux, no1, 123, no2)
                ' Jumps to the middle of this stiffener's last row, the only other rigid tie in
                ' the block.
                n_sec3 = nn1_x * nn1_y * aux3 - (nn1_x - 1) / 2 ' próximo reforçador na linha inferior do reforçador
            End If

            ' At the end of a stiffener block both markers move to the next block. The last-row
            ' middle plus nn1_x is exactly the first-row middle of the next block.
            If i = (nn1_x * nn1_y * aux3) Then
                n_sec3 = n_sec3 + nn1_x 'sobe para a próxima linha do reforçador
                n_sec1 = (nn1_x - 1) / 2 + 1 + nnreb * nn1_x / 2 + nn1_x * nn1_y * aux3 'próxima cx de rebite
                aux3 += 1 'próximo reforçador
            End If

        Next i

        elmax = aux
        ndelmax = ndmax

    End Sub
    Sub NdRevEntRef(ByRef ndmax As Integer)
        'GERAÇÃO DAS MALHAS
        'Nós do revestimento entre os reforçadores
        Coment("nós do revestimento entre reforçadores")

        Dim x0 As Double ' posição inicial do reforçador no sentido x
        Dim ds1_x As Double ' distanciamento de elementos de placa do revestimento no sentido x
        Dim ds1_y As Double ' distanciamento de elementos de placa do revestimento no sentido y
        Dim x As Double, y As Double ' coordenadas
        Dim i As Integer, j As Integer, ix As Integer

        'distanciamento de elementos
        ds1_x = ((b - b_aba) / (n_ref - 1) - b_aba) / (nn2_x - 1)  'distanciamento dos nós do revestimento entre reforçadores sentido x
        ds1_y = a / (nn1_y - 1)       'distanciamento dos nós do revestimento entre reforçadores sentido y

        'grid
        For i = 1 To n_ref - 1
            For j = 1 To nn1_y
                x0 = (b - b_aba) * (i - 1) / (n_ref - 1)
                ' Interior columns only; both edge columns are skin nodes under the stiffeners.
                For ix = 2 To nn2_x - 1
                    ndmax = ndmax + 1
                    x = b_aba + (ix - 1) * ds1_x + x0
                    y = (j - 1) * ds1_y
                    GRID(ndmax, x, y, 0)
                Next ix
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' The first element of each row joins the left block's last column to the first interior node.
    ''' The last element joins the last interior node to the next block's first column.
    ''' </summary>
    Sub ElRevEntRef(ByVal ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)
        'Elementos do revestimento entre reforçadores
        Coment("elementos do revestimento entre reforçadores")

        Dim aux As Integer 'contador de elementos
        Dim i As Integer, j As Integer, ix As Integer 'índices dos for
        Dim n1 As Integer, n2 As Integer, n3 As Integer, n4 As Integer 'nós

        aux = elmax
        For i = 1 To n_ref - 1
            For j = 1 To nn1_y - 1
                aux += 1               'primeiro elemento do painel
                ' Last node of row j in skin block i.
                n1 = (i - 1) * nn1_y * nn1_x + j * nn1_x
                ' ndelmax now ends the foot block, so interior skin ids start at 2 * n_ref * nn1_y
                ' * nn1_x + 1.
                n2 = ndelmax + (i - 1) * nn1_y * (nn2_x - 2) + (j - 1) * (nn2_x - 2) + 1
                n3 = n2 + nn2_x - 2
                n4 = n1 + nn1_x
                CQUAD4(aux, 1, n1, n2, n3, n4)
                For ix = 1 To nn2_x - 2 - 1
                    aux += 1               'geração de elemento de placa
                    n1 = ndelmax + (i - 1) * nn1_y * (nn2_x - 2) + (j - 1) * (nn2_x - 2) + ix
                    n2 = ndelmax + (i - 1) * nn1_y * (nn2_x - 2) + (j - 1) * (nn2_x - 2) + ix + 1
                    n3 = n2 + nn2_x - 2
                    n4 = n1 + nn2_x - 2
                    CQUAD4(aux, 1, n1, n2, n3, n4)
                Next ix
                aux += 1               'último elemento do painel
                ' After the For loop ix equals nn2_x - 2, the last interior column of the row.
                n1 = ndelmax + (i - 1) * nn1_y * (nn2_x - 2) + (j - 1) * (nn2_x - 2) + ix
                n2 = (i) * nn1_y * nn1_x + (j - 1) * nn1_x + 1
                n3 = n2 + nn1_x
                n4 = n1 + nn2_x - 2
                CQUAD4(aux, 1, n1, n2, n3, n4)
            Next j
        Next i

        elmax = aux
        ndelmax = ndmax

    End Sub
    ''' <summary>
    ''' Web nodes stand at the outer end of the foot, x = x0 + b_aba, rising from the foot
    ''' mid-plane. ix starts at 2 because the bottom node is the foot's last column; the top node
    ''' carries the flange bar.
    ''' </summary>
    Sub NdAlmaRef(ByRef ndmax As Integer)
        Coment("nós da alma dos reforçadores")

        Dim x0 As Double ' posição inicial do reforçador no sentido x
        Dim ds2_x As Double ' distanciamento de elementos de placa da alma dos reforçadores
        Dim ds2_y As Double ' distanciamento de elementos de placa da alma dos reforçadores
        Dim x As Double, y As Double, z As Double ' coordenadas
        Dim i As Integer, j As Integer, ix As Integer 'índices dos for

        'distanciamento de elementos
        ds2_y = a / (nn1_y - 1)        'distanciamento transversal dos elementos
        ds2_x = (b_alma) / (nn1_x - 1)  'distanciamento dos elementos de placa ao longo da alma

        'grid
        For i = 1 To n_ref
            For j = 1 To nn1_y
                x0 = (b - b_aba) * (i - 1) / (n_ref - 1)
                For ix = 2 To nn1_x
                    ndmax = ndmax + 1
                    x = b_aba + x0
                    y = (j - 1) * ds2_y
                    z = (ix - 1) * ds2_x + 0.5 * (h + h_aba)
                    GRID(ndmax, x, y, z)
                Next ix
            Next j
        Next i
    End Sub
    Sub ElAlmaRef(ByVal ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)
        'Elementos da alma e da flange dos reforçadores
        Coment("elementos da alma e da flange reforçadores")

        Dim aux As Integer 'contador de elementos
        Dim i As Integer, j As Integer, ix As Integer 'índices dos for
        Dim n1 As Integer, n2 As Integer, n3 As Integer, n4 As Integer 'nós

        aux = elmax

        For i = 1 To n_ref
            For j = 1 To nn1_y - 1
                'primeiro elemento do painel
                aux += 1
                ' Last node of row j in foot block i, which is the bottom edge of the web.
                n1 = (n_ref + i - 1) * nn1_y * nn1_x + j * nn1_x
                n2 = ndelmax + (i - 1) * nn1_y * (nn1_x - 1) + (j - 1) * (nn1_x - 1) + 1
                n3 = n2 + nn1_x - 1
                n4 = n1 + nn1_x
                CQUAD4(aux, 3, n1, n2, n3, n4)
                'geração de elementos de placa
                For ix = 1 To nn1_x - 2
                    aux += 1
                    n1 = ndelmax + (i - 1) * nn1_y * (nn1_x - 1) + (j - 1) * (nn1_x - 1) + ix
                    n2 = ndelmax + (i - 1) * nn1_y * (nn1_x - 1) + (j - 1) * (nn1_x - 1) + ix + 1
                    n3 = n2 + nn1_x - 1
                    n4 = n1 + nn1_x - 1
                    CQUAD4(aux, 3, n1, n2, n3, n4)
                Next ix
                ' n2 and n3 still hold the top edge of the last web element, so the flange bar
                ' runs along the top of the web.
                aux += 1
                'elemento da flange
                CBAR(aux, 4, n2, n3)

            Next j
        Next i

        elmax = aux
        ndelmax = ndmax

    End Sub
    ''' <summary>
    ''' Forces on rows y = 0 and y = a are opposite in sign. Component 35 fixes dofs 3 and 5.
    ''' </summary>
    Sub CntEntRef()
        'parte de cima
        'Linha superior do revestimento entre reforçadores são simétricos de x = 0
        Coment("contorno/carregamento dos nós do revestimento entre reforçadores")
        Dim i As Integer, j As Integer
        Dim no3 As Integer
        For i = 1 To n_ref - 1
            For j = 1 To nn2_x - 2
                ' This base holds only while the nonlinear connection step adds no nodes.
                no3 = 2 * n_ref * nn1_x * nn1_y + (nn2_x - 2) * nn1_y * (i - 1) + j
                SPC(1, no3, 35)
                FORCE(1, no3, sigentref)
                'segunda linha
                no3 = no3 + (nn2_x - 2) * (nn1_y - 1)
                SPC(1, no3, 35)
                FORCE(1, no3, -sigentref)
            Next j
        Next i

    End Sub
    Sub CntSobRef()

        'Linha superior e inferior  do revestimento sob os reforçadores são simétricos de y = h/2
        Coment("contorno/carregamento dos nós do revestimento sob reforçadores")
        Dim i As Integer, j As Integer
        Dim no3 As Integer
        For i = 1 To n_ref
            For j = 1 To nn1_x
                no3 = nn1_x * nn1_y * (i - 1) + j
                'linha superior
                SPC(1, no3, 35)
                ' Panel corners take half a share. Other block edge columns also border an element
                ' between stiffeners, so they take half of each share.
                If (i = 1 And j = 1) Or (i = n_ref And j = nn1_x) Then
                    FORCE(1, no3, 0.5 * sigsobref)
                ElseIf j = 1 Or j = nn1_x Then
                    FORCE(1, no3, 0.5 * (sigsobref + sigentref))
                Else
                    FORCE(1, no3, sigsobref)
                End If

                'linha inferior
                no3 = no3 + nn1_x * (nn1_y - 1)
                SPC(1, no3, 35)
                If (i = 1 And j = 1) Or (i = n_ref And j = nn1_x) Then
                    FORCE(1, no3, -0.5 * sigsobref)
                ElseIf j = 1 Or j = nn1_x Then
                    FORCE(1, no3, -0.5 * (sigsobref + sigentref))
                Else
                    FORCE(1, no3, -sigsobref)
                End If

            Next j
        Next i

    End Sub
    ''' <summary>
    ''' Stiffener nodes are loaded but not constrained. The foot's edge node takes half, the
    ''' foot/web junction half of each, web interior nodes a full share, and the web top half the
    ''' web share plus the whole flange.
    ''' </summary>
    Sub CntRef()
        'parte de cima
        Coment("contorno/carregamento dos nós dos reforçadores")
        Dim i As Integer, j As Integer
        Dim no3 As Integer
        For i = 0 To n_ref - 1
            'linha superior
            For j = 1 To nn1_x - 2
                no3 = nn1_x * nn1_y * n_ref + 1 + j + nn1_x * nn1_y * i
                FORCE(1, no3, sigaba)
            Next j
            'aba: primeiro e último elementos
            no3 = nn1_x * nn1_y * n_ref + 1 + nn1_x * nn1_y * i
            FORCE(1, no3, 0.5 * sigaba)
            no3 = nn1_x * nn1_y * n_ref + nn1_x + nn1_x * nn1_y * i
            FORCE(1, no3, 0.5 * (sigaba + sigalma))
            'alma
            For j = 1 To nn1_x - 2
                ' Web ids follow the interior skin block; each web row has nn1_x - 1 nodes.
                no3 = nn1_x * nn1_y * n_ref * 2 + (nn2_x - 2) * nn1_y * (n_ref - 1) + j + (nn1_x - 1) * nn1_y * i
                FORCE(1, no3, sigalma)
            Next j
            'flange
            no3 = nn1_x * nn1_y * n_ref * 2 + (nn2_x - 2) * nn1_y * (n_ref - 1) + (nn1_x - 1) * nn1_y * i + (nn1_x - 1)
            FORCE(1, no3, 0.5 * sigalma + sigflange)
            'linha inferior
            For j = 1 To nn1_x - 2
                no3 = nn1_x * nn1_y * n_ref + 1 + j + nn1_x * nn1_y * (i + 1) - nn1_x
                FORCE(1, no3, -sigaba)
            Next j
            'aba: primeiro e último elementos
            no3 = nn1_x * nn1_y * n_ref + nn1_x * nn1_y * (i + 1) - (nn1_x - 1)
            FORCE(1, no3, -0.5 * sigaba)
            no3 = nn1_x * nn1_y * n_ref + nn1_x * nn1_y * (i + 1)
            FORCE(1, no3, -0.5 * (sigaba + sigalma))
            'alma
            For j = 1 To nn1_x - 2
                no3 = nn1_x * nn1_y * n_ref * 2 + (nn2_x - 2) * nn1_y * (n_ref - 1) + j + (nn1_x - 1) * nn1_y * (i + 1) - (nn1_x - 1)
                FORCE(1, no3, -sigalma)
            Next j
            'flange
            no3 = nn1_x * nn1_y * n_ref * 2 + (nn2_x - 2) * nn1_y * (n_ref - 1) + (nn1_x - 1) * nn1_y * (i + 1)
            FORCE(1, no3, -0.5 * sigalma - sigflange)
        Next i

    End Sub
    ''' <summary>
    ''' Node 1 (x = 0, y = 0) is fixed in x and y, and the node at x = b, y = 0 in y, removing the
    ''' in-plane rigid motions.
    ''' </summary>
    Sub CntMCR()
        'CONDIÇÕES DE CONTORNO PARA SE EVITAR MODO DE CORPO RÍGIDO
        Coment("condições de contorno para se evitar modo de corpo rígido")
        Dim noc1 As Integer
        noc1 = 1
        SPC(1, noc1, 12)
        noc1 = nn1_x * nn1_y * (n_ref - 1) + nn1_x
        SPC(1, noc1, 2)
    End Sub
    ''' <summary>
    ''' Each pair that is not tied gets scalar points no3 and no3 + 1. no3 is held by SUPORT, no3 +
    ''' 1 is fixed in set 2, and the MPC links them to the z motions of the foot and skin nodes.
    ''' </summary>
    Sub ElCnxLFSW(ByVal ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)
        Coment("elementos de conexão reforçador/revestimento para o processo FSW: contato linear")
        Dim aux As Integer 'contador de elementos
        Dim i As Integer 'índice do for
        Dim n_sec1 As Integer ' seção transversal do primeiro elemento após contato
        Dim no1 As Integer, no2 As Integer, no3 As Integer 'nós

        no3 = ndmax
        aux = elmax

        no3 = no3 + 1
        n_sec1 = (nn1_x - 1) / 2 + 1

        For i = 1 To n_ref * nn1_y * nn1_x
            no1 = i
            no2 = n_ref * nn1_y * nn1_x + i

            If CheckBoxL1C3.Checked And lZTA > 0 Then
                If i <> n_sec1 And i <> n_sec1 - 1 And i <> n_sec1 + 1 Then ' tem elemento de contato
                    SPOINT(no3, no3 + 1) ' gera nó no plano transladado para a direita
                    SUPORT(no3) ' travamento da translação na direção x
                    SPC(2, no3 + 1, 0) ' travamento do nó no plano transladado
                    MPC(2, no2, 3, -1, no1, 3, 1, no3, 0, 1, no3 + 1, 0, -1)
                    no3 = no3 + 2
                ElseIf i = n_sec1 - 1 Or i = n_sec1 Or i = n_sec1 + 1 Then ' não tem contato = rbe2
                    aux += 1
                    RBE2(aux, no1, 123, no2)
                    If i = n_sec1 + 1 Then n_sec1 = n_sec1 + nn1_x 'próximo trecho de solda
                End If
            End If

            If (Not CheckBoxL1C3.Checked) Or lZTA = 0 Then
                If i <> n_sec1 Then ' tem elemento de contato
                    SPOINT(no3, no3 + 1) ' gera nó no plano transladado para a direita
                    SUPORT(no3) ' travamento da translação na direção x
                    SPC(2, no3 + 1, 0) ' travamento do nó no plano transladado
                    MPC(2, no2, 3, -1, no1, 3, 1, no3, 0, 1, no3 + 1, 0, -1)
                    no3 = no3 + 2
                ElseIf i = n_sec1 Then ' não tem contato = rbe2
                    aux += 1
                    RBE2(aux, no1, 123, no2)
                    n_sec1 = n_sec1 + nn1_x 'próximo trecho de solda
                End If
            End If
        Next i

        elmax = aux
        ndelmax = ndmax

    End Sub
    Sub ElCnxLReb(ByVal ndmax As Integer, ByRef elmax As Integer, ByRef ndelmax As Integer)
        Coment("elementos de conexão reforçador/revestimento por meio de rebites: contato linear")

        Dim aux As Integer 'contador de elementos
        Dim i As Integer 'índice do for
        Dim n_sec1 As Integer ' seção transversal do primeiro rebite
        Dim n_sec2 As Integer ' seção transversal do primeiro elemento após contato
        Dim no1 As Integer, no2 As Integer, no3 As Integer 'nós

        no3 = ndmax
        aux = elmax

        no3 = ndmax + 1
        n_sec2 = (nn1_x - 1) / 2 + 1

        n_sec1 = (nn1_x - 1) / 2 + 1 + nnreb * nn1_x / 2
        Dim aux3 As Integer = 1
        For i = 1 To n_ref * nn1_y * nn1_x
            no1 = i
            no2 = n_ref * nn1_y * nn1_x + i
            'caso simples de malha sem zta
            If i <> n_sec2 Then  'não é elemento de contato
                If i <> n_sec1 Then  'não é rebite
                    SPOINT(no3, no3 + 1) ' gera nó no plano transladado para a direita
                    SUPORT(no3) ' travamento da translação na direção x
                    SPC(2, no3 + 1, 0) ' travamento do nó no plano transladado
                    MPC(2, no2, 3, -1, no1, 3, 1, no3, 0, 1, no3 + 1, 0, -1)
                    no3 = no3 + 2
                Else  'é rebite
                    aux += 1
                    CELAS2(aux, rig_tr, no1, 1, no2, 1)
                    aux += 1
                    CELAS2(aux, rig_tr, no1, 2, no2, 2)
                    aux += 1
                    CELAS2(aux, rig_ax, no1, 3, no2, 3)
                    n_sec1 += nnreb * nn1_x 'próximo trecho de rebite
                End If
            ElseIf i = n_sec2 Then
                aux = aux + 1
                RBE2(aux, no1, 123, no2)
                n_sec2 = nn1_x * nn1_y * aux3 - (nn1_x - 1) / 2 ' próximo reforçador na linha inferior do reforçador
            End If
            If i = (nn1_x * nn1_y * aux3) Then
                n_sec2 = n_sec2 + nn1_x 'sobe para a próxima linha do reforçador
                n_sec1 = (nn1_x - 1) / 2 + 1 + nnreb * nn1_x / 2 + nn1_x * nn1_y * aux3 'próxima cx de rebite
                aux3 = aux3 + 1 'próximo reforçador
            End If
        Next i

        elmax = aux
        ndelmax = ndmax

    End Sub
#Region "SUBS"
    Private Sub ButtonDAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDAT.Click

        Dim dados_OK As Boolean = True
        Dim arq_OK As Boolean = False

        'CONTADORES
        Dim ndmax As Integer = 0        'armazenador de nós
        Dim elmax As Integer = 0
        Dim ndelmax As Integer = 0

        'DADOS DE ENTRADA
        Call Dados(dados_OK, arq_OK)
        ' Var must run before any node routine, because for rivets nn1_y is only set there.
        If dados_OK And arq_OK Then
            ' True overwrites an existing file of that name.
            fs = CreateObject("Scripting.FileSystemObject")
            arq = fs.CreateTextFile(dir_name + arq_name, True)

            'EQUAÇÕES
            Call Var()

            'CABEÇALHO
            Call Ini()

            'FIXAÇÃO DE DESTRAVAMENTO
            If gap_type = 0 Then
                arq.WriteLine("PARAM,CDITER,50")
                arq.WriteLine("PARAM,CDPCH,NO")
                arq.WriteLine("PARAM,CDPRT,YES")
                ' Set 20 merges set 1 (end fixes and loads) with set 2 (the scalar point fixes
                ' made by the linear connections).
                arq.WriteLine("SPCADD,20,1,2")
            End If

            'MATERIAIS E PROPRIEDADES
            Call Mat()
            Call Prop()

            ''''REVESTIMENTO/REFORÇADORES: GERAÇÃO DOS PAINÉIS E ELEMENTOS
            Call NdRevSobRef(ndmax)
            Call ElRevSobRef(ndmax, elmax, ndelmax)

            Call NdAbaRef(ndmax)
            Call ElAbaRef(ndmax, elmax, ndelmax)

            'TIPO DE LIGAÇÃO: CONEXÕES NÃO-LINEAR
            If gap_type = 1 Then
                'TIPO SOLDA
                If cnx_type = "FSW" Then
                    ' Nonlinear connections add elements but no nodes. That keeps the node ids
                    ' that follow equal to the bases that CntEntRef and CntRef compute directly.
                    Call ElCnxNLFSW(ndmax, elmax, ndelmax)
                Else
                    Call ElCnxNLReb(ndmax, elmax, ndelmax)
                End If
            End If

            Call NdRevEntRef(ndmax)
            Call ElRevEntRef(ndmax, elmax, ndelmax)

            Call NdAlmaRef(ndmax)
            Call ElAlmaRef(ndmax, elmax, ndelmax)

            'CONTORNO E CARREGAMENTO
            Call CntEntRef()
            Call CntSobRef()
            Call CntRef()
            Call CntMCR()

            'TIPO DE LIGAÇÃO: CONEXÕES LINEAR
            If gap_type = 0 Then
                'TIPO SOLDA
                If cnx_type = "FSW" Then
                    ' Linear connections run last because they number their scalar points from
                    ' ndmax + 1, which must come after every grid id. Each pair that is not tied
                    ' uses two new ids.
                    Call ElCnxLFSW(ndmax, elmax, ndelmax)
                Else
                    Call ElCnxLReb(ndmax, elmax, ndelmax)
                End If
            End If

            'FECHAR ARQUIVO
            arq.Close()
            MessageBox.Show("Arq " & arq_name & ": GERADO", "PToll V2", MessageBoxButtons.OK, MessageBoxIcon.None)

        End If

    End Sub
#End Region
#Region "CheckBoxes BoxesHint ButtonDIR"
    Private Sub CheckBoxL2C1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxL2C1.CheckedChanged
        If CheckBoxL2C1.Checked = True Then
            ' Checking one clears the other, but unchecking leaves both clear.
            CheckBoxL1C1.Checked = False
        End If
        Hint.Text = ""
    End Sub

    Private Sub CheckBoxL1C1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxL1C1.CheckedChanged
        If CheckBoxL1C1.Checked = True Then
            CheckBoxL2C1.Checked = False
        End If
        Hint.Text = ""
    End Sub

    Private Sub ButtonDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDIR.Click
        If FolderBrowserDialogDIR.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LabelDIR.Text = FolderBrowserDialogDIR.SelectedPath
        End If
    End Sub

    Private Sub BoxL1C1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL1C1.GotFocus
        Hint.Text = "Comprimento do painel"
    End Sub

    Private Sub BoxL2C1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL2C1.GotFocus
        Hint.Text = "Largura do painel"
    End Sub

    Private Sub BoxL1C2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL1C2.GotFocus
        Hint.Text = "Espessura do revestimento"
    End Sub
    Private Sub BoxL1C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL1C3.GotFocus
        Hint.Text = "Módulo de Young do revestimento"
    End Sub
    Private Sub BoxL2C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL2C3.GotFocus
        Hint.Text = "Coeficiente de Poisson do revestimento"
    End Sub

    Private Sub BoxL3C1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL3C1.GotFocus
        Hint.Text = "Dimensão A do reforçador"
    End Sub

    Private Sub BoxL4C1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL4C1.GotFocus
        Hint.Text = "Dimensão B do reforçador"
    End Sub

    Private Sub BoxL5C1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL5C1.GotFocus
        Hint.Text = "Dimensão C do reforçador"
    End Sub

    Private Sub BoxL3C2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL3C2.GotFocus
        Hint.Text = "Dimensão t_A do reforçador"
    End Sub
    Private Sub BoxL4C2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL4C2.GotFocus
        Hint.Text = "Dimensão t_B do reforçador"
    End Sub

    Private Sub BoxL5C2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL5C2.GotFocus
        Hint.Text = "Dimensão t_C do reforçador"
    End Sub
    Private Sub BoxL3C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL3C3.GotFocus
        Hint.Text = "Módulo de Young do reforçador"
    End Sub
    Private Sub BoxL4C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL4C3.GotFocus
        Hint.Text = "Coeficiente de Poisson do reforçador"
    End Sub
    Private Sub BoxL5C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL5C3.GotFocus
        Hint.Text = "Número de reforçadores do painel"
    End Sub
    Private Sub BoxL6C1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL6C1.GotFocus
        Hint.Text = "Diâmetro do rebite"
    End Sub
    Private Sub BoxL6C2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL6C2.GotFocus
        Hint.Text = "Espaçamento entre rebites em termos do diâmetro"
    End Sub
    Private Sub BoxL6C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL6C3.GotFocus
        Hint.Text = "Módulo de Young do rebite"
    End Sub
    Private Sub BoxL7C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL7C3.GotFocus
        Hint.Text = "Número de elementos da flange"
    End Sub
    Private Sub BoxL8C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL8C3.GotFocus
        Hint.Text = "Número de elementos entre reforçadores"
    End Sub
    Private Sub BoxL9C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL9C3.GotFocus
        If CheckBoxL1C2.Checked = True Then
            Hint.Text = "Número de elementos ao longo do painel"
        Else
            Hint.Text = "Número de elementos entre rebites"
        End If
    End Sub
    Private Sub BoxL10C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL10C3.GotFocus
        Hint.Text = "Largura da junta de solda em função da espessura da flange (1, 2 ou 3)"
    End Sub
    Private Sub BoxL11C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL11C3.GotFocus
        Hint.Text = "Fator de de degradação kz do material da zona de solda"
    End Sub
    Private Sub BoxL12C3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxL12C3.GotFocus
        Hint.Text = "Fator de carga do reforçador"
    End Sub
    Private Sub CheckBoxL1C2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxL1C2.CheckedChanged
        If CheckBoxL1C2.Checked = True Then
            CheckBoxL2C2.Checked = False
            LabelREB.Enabled = False
            LabelL6C1.Enabled = False
            BoxL6C1.Enabled = False
            LabelL6C2.Enabled = False
            BoxL6C2.Enabled = False
            LabelL6C3.Enabled = False
            BoxL6C3.Enabled = False
            LabelL9C3.Text = "EL ao longo do painel"
            CheckBoxL1C3.Enabled = True
        End If
        Hint.Text = ""
    End Sub
    Private Sub CheckBoxL2C2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxL2C2.CheckedChanged
        If CheckBoxL2C2.Checked = True Then
            CheckBoxL1C2.Checked = False
            LabelREB.Enabled = True
            LabelL6C1.Enabled = True
            BoxL6C1.Enabled = True
            LabelL6C2.Enabled = True
            BoxL6C2.Enabled = True
            LabelL6C3.Enabled = True
            BoxL6C3.Enabled = True
            ' ZTA is never combined with rivets; clearing it also disables its boxes through its
            ' own handler.
            CheckBoxL1C3.Enabled = False
            CheckBoxL1C3.Checked = False
            LabelL9C3.Text = "EL entre rebites"
        End If
        Hint.Text = ""
    End Sub

    Private Sub CheckBoxL1C3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxL1C3.CheckedChanged
        If CheckBoxL1C3.Checked = True Then
            LabelL10C3.Enabled = True
            BoxL10C3.Enabled = True
            LabelL11C3.Enabled = True
            BoxL11C3.Enabled = True
        Else
            LabelL10C3.Enabled = False
            BoxL10C3.Enabled = False
            LabelL11C3.Enabled = False
            BoxL11C3.Enabled = False
        End If
        Hint.Text = ""
    End Sub
#End Region
End Class
