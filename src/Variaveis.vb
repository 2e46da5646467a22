''' <summary>
''' Fields shared by PanelTool and Funções: Dados reads the boxes into them, Var derives the rest,
''' and the card writers read them while arq is open.
''' </summary>
Module Variáveis

    'ARQUIVO
    Public fs As Object
    Public arq As Object
    Public dir_name As String
    Public arq_name As String

    'TIPO DE CONTATO E DE CONEXÃO
    Public gap_type As Integer
    Public cnx_type As String

    'REVESTIMENTO
    Public a As Double
    Public b As Double
    Public h As Double
    Public E_rev As Double
    Public v_rev As Double

    'REFORÇADOR
    Public Dim_A As Double
    Public Dim_B As Double
    Public Dim_C As Double
    Public Dim_tA As Double
    Public Dim_tB As Double
    Public Dim_tC As Double
    Public E_ref As Double
    Public v_ref As Double
    Public n_ref As Integer

    'REBITE
    Public d_reb As Double
    Public s_reb As Double
    Public E_reb As Double

    'ZTA E FCR
    Public lZTA As Integer
    Public kz As Double
    Public FCR As Double

    'MALHA
    Public nn1_x As Integer
    Public nn2_x As Integer
    Public nn1_y As Integer
    Public nnreb As Integer
    Public n_reb As Integer

    'GEOMETRIA E PROPRIEDADES DO REFORÇADOR
    Public b_aba As Double
    Public h_aba As Double
    Public b_alma As Double
    Public h_alma As Double
    Public b_flange As Double
    Public h_flange As Double
    Public A_flange As Double
    Public Iz_flange As Double
    Public Iy_flange As Double
    Public J_flange As Double

    'RIGIDEZ DOS REBITES
    Public rig_ax As Double
    Public rig_tr As Double

    'CARREGAMENTO
    Public A_painel As Double
    Public sigentref As Double
    Public sigsobref As Double
    Public sigaba As Double
    Public sigalma As Double
    Public sigflange As Double

End Module
