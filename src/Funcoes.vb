''' <summary>
''' Writes a finite-element input deck line by line through the writer arq, with one Sub per card
''' type; each builds a free-field, comma-separated card in the shared string m and writes it out.
''' Ini writes the executive and case-control header and opens the bulk section, so it must run
''' before the other card writers, and gap_type decides which constraint sets that header requests.
''' Numeric fields go through Sci, Sci1d or Sci2d, which use invariant culture so decimals always
''' print with a dot. Cards too long for one line end with "+" and continue on a line starting with
''' "+".
''' </summary>
Module Funções

    ''' <summary>
    ''' Shared scratch text for every Sub; the formatting functions also assign it while a card
    ''' expression is being evaluated, which does no harm because the outer assignment to m happens
    ''' only after the whole right side is built.
    ''' </summary>
    Dim m As String

    ''' <summary>
    ''' Each of the three lines starts with "$", so the deck reader skips them as comment lines.
    ''' </summary>
    Public Sub Coment(ByVal Texto As String)
        m = "$"
        arq.WriteLine(m)
        m = "$ " + Texto
        arq.WriteLine(m)
        m = "$"
        arq.WriteLine(m)
    End Sub

    Public Sub PSHELL(ByVal PID As Integer, ByVal MID As Integer, ByVal T As Double)
        ' MID is written twice, once on each side of the thickness; the blank fields take the
        ' reader's defaults and the last field is 0.0.
        m = "PSHELL," + Trim(Str(PID)) + "," + Trim(Str(MID)) + "," + Sci(T) + "," + Trim(Str(MID)) + ", , , ," + Sci(0.0#)
        arq.WriteLine(m)
    End Sub

    Public Sub MAT1(ByVal MID As Integer, ByVal E As Double, ByVal NU As Double)
        ' The field after E is left blank, so only E, NU and three zeros are given.
        m = "MAT1," + Trim(Str(MID)) + "," + Sci(E) + ", ," + Sci(NU) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#)
        arq.WriteLine(m)
    End Sub

    Public Sub PBAR(ByVal PID As Integer, ByVal MID As Integer, ByVal A As Double, ByVal I1 As Double, ByVal I2 As Double, ByVal J As Double, ByVal h_flange As Double, ByVal b_flange As Double)
        m = "PBAR," + Trim(Str(PID)) + "," + Trim(Str(MID)) + "," + Sci(A) + "," + Sci(I1) + "," + Sci(I2) + "," + Sci(J) + "," + Sci(0.0#) + ", ,+"
        arq.WriteLine(m)

        ' Four corner points of an h_flange by b_flange rectangle centred on the bar axis; for
        ' h_flange = 10 and b_flange = 4 this writes (-5, 2), (-5, -2), (5, -2), (5, 2).
        m = "+," + Sci(-0.5 * h_flange) + "," + Sci(0.5 * b_flange) + "," + Sci(-0.5 * h_flange) + "," + Sci(-0.5 * b_flange) + "," + Sci(0.5 * h_flange) + "," + Sci(-0.5 * b_flange) + "," + Sci(0.5 * h_flange) + "," + Sci(0.5 * b_flange) + ",+"
        arq.WriteLine(m)

        m = "+, , ," + Sci(0.0#)
        arq.WriteLine(m)

    End Sub

    Public Sub PGAP(ByVal PID As Integer, ByVal KA As Double)
        ' KA is the only nonzero value; the second line is an empty continuation.
        m = "PGAP," + Trim(Str(PID)) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(KA) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + ",+"
        arq.WriteLine(m)
        m = "+, , , "
        arq.WriteLine(m)
    End Sub

    Public Sub GRID(ByVal ID As Integer, ByVal X1 As Double, ByVal X2 As Double, ByVal X3 As Double)
        ' The coordinate-system fields before and after the coordinates are both 0.
        m = "GRID," + Trim(Str(ID)) + "," + Trim(Str(0)) + "," + Sci(X1) + "," + Sci(X2) + "," + Sci(X3) + "," + Trim(Str(0))
        arq.WriteLine(m)
    End Sub

    Public Sub CQUAD4(ByVal EID As Integer, ByVal PID As Integer, ByVal G1 As Integer, ByVal G2 As Integer, ByVal G3 As Integer, ByVal G4 As Integer)
        m = "CQUAD4," + Trim(Str(EID)) + "," + Trim(Str(PID)) + "," + Trim(Str(G1)) + "," + Trim(Str(G2)) + "," + Trim(Str(G3)) + "," + Trim(Str(G4))
        arq.WriteLine(m)
    End Sub

    Public Sub CBAR(ByVal EID As Integer, ByVal PID As Integer, ByVal GA As Integer, ByVal GB As Integer)
        ' Orientation vector (0, 0, 1) for every bar written here.
        m = "CBAR," + Trim(Str(EID)) + "," + Trim(Str(PID)) + "," + Trim(Str(GA)) + "," + Trim(Str(GB)) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(1.0#)
        arq.WriteLine(m)
    End Sub

    Public Sub CGAP(ByVal EID As Integer, ByVal PID As Integer, ByVal GA As Integer, ByVal GB As Integer)
        ' Orientation vector (1, 0, 0) for every gap written here.
        m = "CGAP," + Trim(Str(EID)) + "," + Trim(Str(PID)) + "," + Trim(Str(GA)) + "," + Trim(Str(GB)) + "," + Sci(1.0#) + "," + Sci(0.0#) + "," + Sci(0.0#)
        arq.WriteLine(m)
    End Sub

    Public Sub RBE2(ByVal EID As Integer, ByVal GN As Integer, ByVal CM As Integer, ByVal GM1 As Integer)
        m = "RBE2," + Trim(Str(EID)) + "," + Trim(Str(GN)) + "," + Trim(Str(CM)) + "," + Trim(Str(GM1))
        arq.WriteLine(m)
    End Sub

    Public Sub Ini()
        m = "SOL 105"
        arq.WriteLine(m)
        m = "NASTRAN SYSTEM(151) = 1"
        arq.WriteLine(m)
        m = "CEND"
        arq.WriteLine(m)
        m = "ECHO = NONE"
        arq.WriteLine(m)
        ' gap_type 0 requests SPC set 20 with MPC set 2, gap_type 1 requests SPC set 1, and any
        ' other value requests no constraint set at all.
        If gap_type = 0 Then
            m = "SPC = 20"
            arq.WriteLine(m)
            m = "MPC = 2"
            arq.WriteLine(m)
        End If
        If gap_type = 1 Then
            m = "SPC = 1"
            arq.WriteLine(m)
        End If
        ' Subcase 1 outputs displacements; subcase 2 uses METHOD = 1, which points at the EIGRL
        ' card with ID 1 written below.
        m = "SUBCASE 1"
        arq.WriteLine(m)
        m = "   LOAD = 1"
        arq.WriteLine(m)
        m = "   DISPLACEMENT(SORT1,REAL)=ALL"
        arq.WriteLine(m)
        m = "SUBCASE 2"
        arq.WriteLine(m)
        m = "   METHOD = 1"
        arq.WriteLine(m)
        m = "   LOAD = 1"
        arq.WriteLine(m)
        m = "   VECTOR(SORT1,REAL)=ALL"
        arq.WriteLine(m)
        m = "BEGIN BULK"
        arq.WriteLine(m)
        m = "EIGRL,1,0.001,,1,0,,,MAX"                          'Cuidado, o método de análise é refletido aqui!!! EIGRL is here
        arq.WriteLine(m)
        m = "PARAM,POST,-1"
        arq.WriteLine(m)
        m = "PARAM,OGEOM,NO"
        arq.WriteLine(m)
        m = "PARAM,AUTOSPC,YES"
        arq.WriteLine(m)
        m = "PARAM,K6ROT,100."
        arq.WriteLine(m)
        m = "PARAM,MAXRATIO,1.E+8"
        arq.WriteLine(m)
        m = "PARAM,GRDPNT,0"
        arq.WriteLine(m)
        ' Cylindrical system 1 and spherical system 2, both defined in system 0 with origin
        ' (0,0,0), axis point (0,0,1) and plane point (1,0,1).
        m = "CORD2C," + Trim(Str(1)) + "," + Trim(Str(0)) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(1.0#) + ",+"
        arq.WriteLine(m)
        m = "+," + Sci(1.0#) + "," + Sci(0.0#) + "," + Sci(1.0#)
        arq.WriteLine(m)
        m = "CORD2S," + Trim(Str(2)) + "," + Trim(Str(0)) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(0.0#) + "," + Sci(1.0#) + ",+"
        arq.WriteLine(m)
        m = "+," + Sci(1.0#) + "," + Sci(0.0#) + "," + Sci(1.0#)
        arq.WriteLine(m)
    End Sub

    Public Sub SPC(ByVal SID As Integer, ByVal G1 As Integer, ByVal C1 As Integer)
        ' The enforced value is always zero, printed by Sci1d as "0.0".
        m = "SPC," + Trim(Str(SID)) + "," + Trim(Str(G1)) + "," + Trim(Str(C1)) + "," + Sci1d(0.0#)
        arq.WriteLine(m)
    End Sub

    Public Sub FORCE(ByVal SID As Integer, ByVal G As Integer, ByVal N2 As Double)
        ' The scale factor is 1.0 and the direction is (0, N2, 0), so N2 alone sets the applied
        ' force; "&" joins strings the same way as "+" here.
        m = "FORCE," + Trim(Str(SID)) + "," + Trim(Str(G)) + "," + Trim(Str(0)) + "," + Sci(1.0#) & "," + Sci(0.0#) + "," + Sci(N2) + "," + Sci(0.0#)
        arq.WriteLine(m)
    End Sub

    Public Sub SPOINT(ByVal ID1 As Integer, ByVal ID2 As Integer)
        m = "SPOINT," + Trim(Str(ID1)) + "," + Trim(Str(ID2))
        arq.WriteLine(m)
    End Sub

    Public Sub SUPORT(ByVal ID1 As Integer)
        m = "SUPORT," + Trim(Str(ID1)) + "," + Trim(Str(0))
        arq.WriteLine(m)
    End Sub

    Public Sub MPC(ByVal SID As Integer, ByVal G1 As Integer, ByVal C1 As Integer, ByVal A1 As Integer, ByVal G2 As Integer, ByVal C2 As Integer, ByVal A2 As Integer, ByVal G3 As Integer, ByVal C3 As Integer, ByVal A3 As Integer, ByVal G4 As Integer, ByVal C4 As Integer, ByVal A4 As Integer)

        ' Integer coefficients are widened to Double for Sci1d, so -1 prints as "-1.0"; the
        ' continuation line starts "+, ," to leave its first field empty.
        m = "MPC," + Trim(Str(SID)) + "," + Trim(Str(G1)) + "," + Trim(Str(C1)) + "," + Sci1d(A1) + "," + Trim(Str(G2)) + "," + Trim(Str(C2)) + "," + Sci1d(A2) + ", ,+"
        arq.WriteLine(m)

        m = "+, ," + Trim(Str(G3)) + "," + Trim(Str(C3)) + "," + Sci1d(A3) + "," + Trim(Str(G4)) + "," + Trim(Str(C4)) + "," + Sci1d(A4)
        arq.WriteLine(m)
    End Sub


    Public Sub CELAS2(ByVal EID As Integer, ByVal K As Double, ByVal G1 As Integer, ByVal C1 As Integer, ByVal G2 As Integer, ByVal C2 As Integer)
        ' Stiffness uses a two-decimal mantissa: 1500 prints as "1.50E+3".
        m = "CELAS2," + Trim(Str(EID)) + "," + Sci2d(K) + "," + Trim(Str(G1)) + "," + Trim(Str(C1)) + "," + Trim(Str(G2)) + "," + Trim(Str(C2))
        arq.WriteLine(m)
    End Sub


    Public Function Sci(ByVal numero As Double) As String
        ' Four decimals and a signed exponent: 123.4 prints as "1.2340E+2" and 0.001234 as
        ' "1.2340E-3".
        m = numero.ToString("0.0000E+0", Globalization.CultureInfo.InvariantCulture)
        Return Trim(m)
    End Function

    Public Function Sci1d(ByVal numero As Double) As String
        ' Fixed one decimal, with no exponent: 3 prints as "3.0".
        m = numero.ToString("0.0", Globalization.CultureInfo.InvariantCulture)
        Return Trim(m)
    End Function

    Public Function Sci2d(ByVal numero As Double) As String
        m = numero.ToString("0.00E+0", Globalization.CultureInfo.InvariantCulture)
        Return Trim(m)
    End Function


End Module
