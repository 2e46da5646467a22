<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelTool
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonDAT = New System.Windows.Forms.Button
        Me.LabelREV = New System.Windows.Forms.Label
        Me.LabelL1C3 = New System.Windows.Forms.Label
        Me.LabelL2C3 = New System.Windows.Forms.Label
        Me.LabelL3C3 = New System.Windows.Forms.Label
        Me.LabelL4C3 = New System.Windows.Forms.Label
        Me.LabelL5C3 = New System.Windows.Forms.Label
        Me.LabelL1C1 = New System.Windows.Forms.Label
        Me.LabelL2C1 = New System.Windows.Forms.Label
        Me.LabelL1C2 = New System.Windows.Forms.Label
        Me.LabelL3C1 = New System.Windows.Forms.Label
        Me.LabelL4C1 = New System.Windows.Forms.Label
        Me.LabelL5C1 = New System.Windows.Forms.Label
        Me.LabelL3C2 = New System.Windows.Forms.Label
        Me.LabelL4C2 = New System.Windows.Forms.Label
        Me.LabelL5C2 = New System.Windows.Forms.Label
        Me.LabelREF = New System.Windows.Forms.Label
        Me.CheckBoxL1C1 = New System.Windows.Forms.CheckBox
        Me.LabelMALHA = New System.Windows.Forms.Label
        Me.LabelL7C3 = New System.Windows.Forms.Label
        Me.LabelL9C3 = New System.Windows.Forms.Label
        Me.LabelL8C3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CheckBoxL2C1 = New System.Windows.Forms.CheckBox
        Me.BoxL1C3 = New System.Windows.Forms.TextBox
        Me.BoxL2C3 = New System.Windows.Forms.TextBox
        Me.BoxL3C3 = New System.Windows.Forms.TextBox
        Me.BoxL4C3 = New System.Windows.Forms.TextBox
        Me.BoxL5C3 = New System.Windows.Forms.TextBox
        Me.BoxL1C2 = New System.Windows.Forms.TextBox
        Me.BoxL3C1 = New System.Windows.Forms.TextBox
        Me.BoxL4C1 = New System.Windows.Forms.TextBox
        Me.BoxL5C1 = New System.Windows.Forms.TextBox
        Me.BoxL3C2 = New System.Windows.Forms.TextBox
        Me.BoxL4C2 = New System.Windows.Forms.TextBox
        Me.BoxL5C2 = New System.Windows.Forms.TextBox
        Me.BoxL7C3 = New System.Windows.Forms.TextBox
        Me.BoxL9C3 = New System.Windows.Forms.TextBox
        Me.BoxL8C3 = New System.Windows.Forms.TextBox
        Me.TextBoxDAT = New System.Windows.Forms.TextBox
        Me.DIR = New System.Windows.Forms.Label
        Me.FolderBrowserDialogDIR = New System.Windows.Forms.FolderBrowserDialog
        Me.ButtonDIR = New System.Windows.Forms.Button
        Me.LabelDIR = New System.Windows.Forms.Label
        Me.DAT = New System.Windows.Forms.Label
        Me.Hint = New System.Windows.Forms.Label
        Me.LabelREB = New System.Windows.Forms.Label
        Me.BoxL6C3 = New System.Windows.Forms.TextBox
        Me.LabelL6C3 = New System.Windows.Forms.Label
        Me.BoxL6C2 = New System.Windows.Forms.TextBox
        Me.BoxL6C1 = New System.Windows.Forms.TextBox
        Me.LabelL6C2 = New System.Windows.Forms.Label
        Me.LabelL6C1 = New System.Windows.Forms.Label
        Me.CheckBoxL1C2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxL2C2 = New System.Windows.Forms.CheckBox
        Me.BoxL1C1 = New System.Windows.Forms.TextBox
        Me.BoxL2C1 = New System.Windows.Forms.TextBox
        Me.BoxL12C3 = New System.Windows.Forms.TextBox
        Me.LabelL12C3 = New System.Windows.Forms.Label
        Me.LabelL10C3 = New System.Windows.Forms.Label
        Me.BoxL10C3 = New System.Windows.Forms.TextBox
        Me.CheckBoxL1C3 = New System.Windows.Forms.CheckBox
        Me.BoxL11C3 = New System.Windows.Forms.TextBox
        Me.LabelL11C3 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonDAT
        '
        Me.ButtonDAT.Location = New System.Drawing.Point(645, 484)
        Me.ButtonDAT.Name = "ButtonDAT"
        Me.ButtonDAT.Size = New System.Drawing.Size(117, 23)
        Me.ButtonDAT.TabIndex = 0
        Me.ButtonDAT.Text = "Gerar DAT"
        Me.ButtonDAT.UseVisualStyleBackColor = True
        '
        'LabelREV
        '
        Me.LabelREV.AutoSize = True
        Me.LabelREV.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelREV.Location = New System.Drawing.Point(478, 18)
        Me.LabelREV.Name = "LabelREV"
        Me.LabelREV.Size = New System.Drawing.Size(94, 17)
        Me.LabelREV.TabIndex = 1
        Me.LabelREV.Text = "Revestimento"
        '
        'LabelL1C3
        '
        Me.LabelL1C3.AutoSize = True
        Me.LabelL1C3.Location = New System.Drawing.Point(673, 42)
        Me.LabelL1C3.Name = "LabelL1C3"
        Me.LabelL1C3.Size = New System.Drawing.Size(35, 13)
        Me.LabelL1C3.TabIndex = 2
        Me.LabelL1C3.Text = "E_rev"
        '
        'LabelL2C3
        '
        Me.LabelL2C3.AutoSize = True
        Me.LabelL2C3.Location = New System.Drawing.Point(674, 68)
        Me.LabelL2C3.Name = "LabelL2C3"
        Me.LabelL2C3.Size = New System.Drawing.Size(34, 13)
        Me.LabelL2C3.TabIndex = 3
        Me.LabelL2C3.Text = "v_rev"
        '
        'LabelL3C3
        '
        Me.LabelL3C3.AutoSize = True
        Me.LabelL3C3.Location = New System.Drawing.Point(674, 121)
        Me.LabelL3C3.Name = "LabelL3C3"
        Me.LabelL3C3.Size = New System.Drawing.Size(32, 13)
        Me.LabelL3C3.TabIndex = 4
        Me.LabelL3C3.Text = "E_ref"
        '
        'LabelL4C3
        '
        Me.LabelL4C3.AutoSize = True
        Me.LabelL4C3.Location = New System.Drawing.Point(674, 150)
        Me.LabelL4C3.Name = "LabelL4C3"
        Me.LabelL4C3.Size = New System.Drawing.Size(31, 13)
        Me.LabelL4C3.TabIndex = 5
        Me.LabelL4C3.Text = "v_ref"
        '
        'LabelL5C3
        '
        Me.LabelL5C3.AutoSize = True
        Me.LabelL5C3.Location = New System.Drawing.Point(673, 178)
        Me.LabelL5C3.Name = "LabelL5C3"
        Me.LabelL5C3.Size = New System.Drawing.Size(31, 13)
        Me.LabelL5C3.TabIndex = 7
        Me.LabelL5C3.Text = "n_ref"
        '
        'LabelL1C1
        '
        Me.LabelL1C1.AutoSize = True
        Me.LabelL1C1.Location = New System.Drawing.Point(477, 42)
        Me.LabelL1C1.Name = "LabelL1C1"
        Me.LabelL1C1.Size = New System.Drawing.Size(13, 13)
        Me.LabelL1C1.TabIndex = 8
        Me.LabelL1C1.Text = "a"
        '
        'LabelL2C1
        '
        Me.LabelL2C1.AutoSize = True
        Me.LabelL2C1.Location = New System.Drawing.Point(477, 67)
        Me.LabelL2C1.Name = "LabelL2C1"
        Me.LabelL2C1.Size = New System.Drawing.Size(13, 13)
        Me.LabelL2C1.TabIndex = 9
        Me.LabelL2C1.Text = "b"
        '
        'LabelL1C2
        '
        Me.LabelL1C2.AutoSize = True
        Me.LabelL1C2.Location = New System.Drawing.Point(582, 43)
        Me.LabelL1C2.Name = "LabelL1C2"
        Me.LabelL1C2.Size = New System.Drawing.Size(13, 13)
        Me.LabelL1C2.TabIndex = 10
        Me.LabelL1C2.Text = "h"
        '
        'LabelL3C1
        '
        Me.LabelL3C1.AutoSize = True
        Me.LabelL3C1.Location = New System.Drawing.Point(478, 124)
        Me.LabelL3C1.Name = "LabelL3C1"
        Me.LabelL3C1.Size = New System.Drawing.Size(14, 13)
        Me.LabelL3C1.TabIndex = 11
        Me.LabelL3C1.Text = "A"
        '
        'LabelL4C1
        '
        Me.LabelL4C1.AutoSize = True
        Me.LabelL4C1.Location = New System.Drawing.Point(478, 149)
        Me.LabelL4C1.Name = "LabelL4C1"
        Me.LabelL4C1.Size = New System.Drawing.Size(14, 13)
        Me.LabelL4C1.TabIndex = 12
        Me.LabelL4C1.Text = "B"
        '
        'LabelL5C1
        '
        Me.LabelL5C1.AutoSize = True
        Me.LabelL5C1.Location = New System.Drawing.Point(478, 178)
        Me.LabelL5C1.Name = "LabelL5C1"
        Me.LabelL5C1.Size = New System.Drawing.Size(14, 13)
        Me.LabelL5C1.TabIndex = 13
        Me.LabelL5C1.Text = "C"
        '
        'LabelL3C2
        '
        Me.LabelL3C2.AutoSize = True
        Me.LabelL3C2.Location = New System.Drawing.Point(572, 124)
        Me.LabelL3C2.Name = "LabelL3C2"
        Me.LabelL3C2.Size = New System.Drawing.Size(23, 13)
        Me.LabelL3C2.TabIndex = 14
        Me.LabelL3C2.Text = "t_A"
        '
        'LabelL4C2
        '
        Me.LabelL4C2.AutoSize = True
        Me.LabelL4C2.Location = New System.Drawing.Point(572, 149)
        Me.LabelL4C2.Name = "LabelL4C2"
        Me.LabelL4C2.Size = New System.Drawing.Size(23, 13)
        Me.LabelL4C2.TabIndex = 15
        Me.LabelL4C2.Text = "t_B"
        '
        'LabelL5C2
        '
        Me.LabelL5C2.AutoSize = True
        Me.LabelL5C2.Location = New System.Drawing.Point(572, 178)
        Me.LabelL5C2.Name = "LabelL5C2"
        Me.LabelL5C2.Size = New System.Drawing.Size(23, 13)
        Me.LabelL5C2.TabIndex = 16
        Me.LabelL5C2.Text = "t_C"
        '
        'LabelREF
        '
        Me.LabelREF.AutoSize = True
        Me.LabelREF.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelREF.Location = New System.Drawing.Point(478, 96)
        Me.LabelREF.Name = "LabelREF"
        Me.LabelREF.Size = New System.Drawing.Size(79, 17)
        Me.LabelREF.TabIndex = 17
        Me.LabelREF.Text = "Reforçador"
        '
        'CheckBoxL1C1
        '
        Me.CheckBoxL1C1.AutoSize = True
        Me.CheckBoxL1C1.Location = New System.Drawing.Point(194, 452)
        Me.CheckBoxL1C1.Name = "CheckBoxL1C1"
        Me.CheckBoxL1C1.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxL1C1.TabIndex = 18
        Me.CheckBoxL1C1.Text = "Contato Linear"
        Me.CheckBoxL1C1.UseVisualStyleBackColor = True
        '
        'LabelMALHA
        '
        Me.LabelMALHA.AutoSize = True
        Me.LabelMALHA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMALHA.Location = New System.Drawing.Point(478, 265)
        Me.LabelMALHA.Name = "LabelMALHA"
        Me.LabelMALHA.Size = New System.Drawing.Size(108, 17)
        Me.LabelMALHA.TabIndex = 19
        Me.LabelMALHA.Text = "Malha do painel"
        '
        'LabelL7C3
        '
        Me.LabelL7C3.AutoSize = True
        Me.LabelL7C3.Location = New System.Drawing.Point(478, 292)
        Me.LabelL7C3.Name = "LabelL7C3"
        Me.LabelL7C3.Size = New System.Drawing.Size(70, 13)
        Me.LabelL7C3.TabIndex = 20
        Me.LabelL7C3.Text = "EL da flange "
        '
        'LabelL9C3
        '
        Me.LabelL9C3.AutoSize = True
        Me.LabelL9C3.Location = New System.Drawing.Point(478, 344)
        Me.LabelL9C3.Name = "LabelL9C3"
        Me.LabelL9C3.Size = New System.Drawing.Size(110, 13)
        Me.LabelL9C3.TabIndex = 21
        Me.LabelL9C3.Text = "EL ao longo do painel"
        '
        'LabelL8C3
        '
        Me.LabelL8C3.AutoSize = True
        Me.LabelL8C3.Location = New System.Drawing.Point(478, 318)
        Me.LabelL8C3.Name = "LabelL8C3"
        Me.LabelL8C3.Size = New System.Drawing.Size(109, 13)
        Me.LabelL8C3.TabIndex = 22
        Me.LabelL8C3.Text = "EL entre reforçadores"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(22, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(405, 420)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'CheckBoxL2C1
        '
        Me.CheckBoxL2C1.AutoSize = True
        Me.CheckBoxL2C1.Checked = True
        Me.CheckBoxL2C1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxL2C1.Location = New System.Drawing.Point(194, 475)
        Me.CheckBoxL2C1.Name = "CheckBoxL2C1"
        Me.CheckBoxL2C1.Size = New System.Drawing.Size(118, 17)
        Me.CheckBoxL2C1.TabIndex = 24
        Me.CheckBoxL2C1.Text = "Contato Não Linear"
        Me.CheckBoxL2C1.UseVisualStyleBackColor = True
        '
        'BoxL1C3
        '
        Me.BoxL1C3.Location = New System.Drawing.Point(715, 38)
        Me.BoxL1C3.MaxLength = 10
        Me.BoxL1C3.Name = "BoxL1C3"
        Me.BoxL1C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL1C3.TabIndex = 25
        Me.BoxL1C3.Text = "72400"
        '
        'BoxL2C3
        '
        Me.BoxL2C3.Location = New System.Drawing.Point(715, 64)
        Me.BoxL2C3.Name = "BoxL2C3"
        Me.BoxL2C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL2C3.TabIndex = 26
        Me.BoxL2C3.Text = "0.33"
        '
        'BoxL3C3
        '
        Me.BoxL3C3.Location = New System.Drawing.Point(715, 117)
        Me.BoxL3C3.Name = "BoxL3C3"
        Me.BoxL3C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL3C3.TabIndex = 27
        Me.BoxL3C3.Text = "71020"
        '
        'BoxL4C3
        '
        Me.BoxL4C3.Location = New System.Drawing.Point(715, 146)
        Me.BoxL4C3.Name = "BoxL4C3"
        Me.BoxL4C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL4C3.TabIndex = 28
        Me.BoxL4C3.Text = "0.33"
        '
        'BoxL5C3
        '
        Me.BoxL5C3.Location = New System.Drawing.Point(715, 175)
        Me.BoxL5C3.Name = "BoxL5C3"
        Me.BoxL5C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL5C3.TabIndex = 29
        Me.BoxL5C3.Text = "3"
        '
        'BoxL1C2
        '
        Me.BoxL1C2.Location = New System.Drawing.Point(605, 38)
        Me.BoxL1C2.Name = "BoxL1C2"
        Me.BoxL1C2.Size = New System.Drawing.Size(48, 20)
        Me.BoxL1C2.TabIndex = 32
        Me.BoxL1C2.Text = "1"
        '
        'BoxL3C1
        '
        Me.BoxL3C1.Location = New System.Drawing.Point(501, 121)
        Me.BoxL3C1.Name = "BoxL3C1"
        Me.BoxL3C1.Size = New System.Drawing.Size(48, 20)
        Me.BoxL3C1.TabIndex = 33
        Me.BoxL3C1.Text = "19.05"
        '
        'BoxL4C1
        '
        Me.BoxL4C1.Location = New System.Drawing.Point(501, 146)
        Me.BoxL4C1.Name = "BoxL4C1"
        Me.BoxL4C1.Size = New System.Drawing.Size(48, 20)
        Me.BoxL4C1.TabIndex = 34
        Me.BoxL4C1.Text = "19.05"
        '
        'BoxL5C1
        '
        Me.BoxL5C1.Location = New System.Drawing.Point(501, 175)
        Me.BoxL5C1.Name = "BoxL5C1"
        Me.BoxL5C1.Size = New System.Drawing.Size(48, 20)
        Me.BoxL5C1.TabIndex = 35
        Me.BoxL5C1.Text = "5.5"
        '
        'BoxL3C2
        '
        Me.BoxL3C2.Location = New System.Drawing.Point(606, 120)
        Me.BoxL3C2.Name = "BoxL3C2"
        Me.BoxL3C2.Size = New System.Drawing.Size(48, 20)
        Me.BoxL3C2.TabIndex = 36
        Me.BoxL3C2.Text = "1.27"
        '
        'BoxL4C2
        '
        Me.BoxL4C2.Location = New System.Drawing.Point(606, 146)
        Me.BoxL4C2.Name = "BoxL4C2"
        Me.BoxL4C2.Size = New System.Drawing.Size(48, 20)
        Me.BoxL4C2.TabIndex = 37
        Me.BoxL4C2.Text = "1.27"
        '
        'BoxL5C2
        '
        Me.BoxL5C2.Location = New System.Drawing.Point(606, 175)
        Me.BoxL5C2.Name = "BoxL5C2"
        Me.BoxL5C2.Size = New System.Drawing.Size(48, 20)
        Me.BoxL5C2.TabIndex = 38
        Me.BoxL5C2.Text = "3"
        '
        'BoxL7C3
        '
        Me.BoxL7C3.Location = New System.Drawing.Point(715, 289)
        Me.BoxL7C3.Name = "BoxL7C3"
        Me.BoxL7C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL7C3.TabIndex = 39
        Me.BoxL7C3.Text = "4"
        '
        'BoxL9C3
        '
        Me.BoxL9C3.Location = New System.Drawing.Point(715, 341)
        Me.BoxL9C3.Name = "BoxL9C3"
        Me.BoxL9C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL9C3.TabIndex = 40
        Me.BoxL9C3.Text = "88"
        '
        'BoxL8C3
        '
        Me.BoxL8C3.Location = New System.Drawing.Point(715, 315)
        Me.BoxL8C3.Name = "BoxL8C3"
        Me.BoxL8C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL8C3.TabIndex = 41
        Me.BoxL8C3.Text = "48"
        '
        'TextBoxDAT
        '
        Me.TextBoxDAT.Location = New System.Drawing.Point(400, 486)
        Me.TextBoxDAT.Name = "TextBoxDAT"
        Me.TextBoxDAT.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxDAT.TabIndex = 42
        Me.TextBoxDAT.Text = "*.DAT"
        '
        'DIR
        '
        Me.DIR.AutoSize = True
        Me.DIR.Location = New System.Drawing.Point(345, 460)
        Me.DIR.Name = "DIR"
        Me.DIR.Size = New System.Drawing.Size(46, 13)
        Me.DIR.TabIndex = 43
        Me.DIR.Text = "Diretório"
        '
        'ButtonDIR
        '
        Me.ButtonDIR.AccessibleDescription = ""
        Me.ButtonDIR.AccessibleName = ""
        Me.ButtonDIR.Location = New System.Drawing.Point(645, 452)
        Me.ButtonDIR.Name = "ButtonDIR"
        Me.ButtonDIR.Size = New System.Drawing.Size(117, 23)
        Me.ButtonDIR.TabIndex = 44
        Me.ButtonDIR.Tag = ""
        Me.ButtonDIR.Text = "Procurar..."
        Me.ButtonDIR.UseVisualStyleBackColor = True
        '
        'LabelDIR
        '
        Me.LabelDIR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDIR.Location = New System.Drawing.Point(400, 456)
        Me.LabelDIR.Name = "LabelDIR"
        Me.LabelDIR.Size = New System.Drawing.Size(225, 21)
        Me.LabelDIR.TabIndex = 45
        '
        'DAT
        '
        Me.DAT.AutoSize = True
        Me.DAT.Location = New System.Drawing.Point(345, 487)
        Me.DAT.Name = "DAT"
        Me.DAT.Size = New System.Drawing.Size(43, 13)
        Me.DAT.TabIndex = 46
        Me.DAT.Text = "Arquivo"
        '
        'Hint
        '
        Me.Hint.AutoSize = True
        Me.Hint.Location = New System.Drawing.Point(19, 511)
        Me.Hint.Name = "Hint"
        Me.Hint.Size = New System.Drawing.Size(0, 13)
        Me.Hint.TabIndex = 47
        '
        'LabelREB
        '
        Me.LabelREB.AutoSize = True
        Me.LabelREB.Enabled = False
        Me.LabelREB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelREB.Location = New System.Drawing.Point(478, 207)
        Me.LabelREB.Name = "LabelREB"
        Me.LabelREB.Size = New System.Drawing.Size(49, 17)
        Me.LabelREB.TabIndex = 48
        Me.LabelREB.Text = "Rebite"
        '
        'BoxL6C3
        '
        Me.BoxL6C3.Enabled = False
        Me.BoxL6C3.Location = New System.Drawing.Point(715, 231)
        Me.BoxL6C3.MaxLength = 10
        Me.BoxL6C3.Name = "BoxL6C3"
        Me.BoxL6C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL6C3.TabIndex = 50
        Me.BoxL6C3.Text = "71020"
        '
        'LabelL6C3
        '
        Me.LabelL6C3.AutoSize = True
        Me.LabelL6C3.Enabled = False
        Me.LabelL6C3.Location = New System.Drawing.Point(673, 236)
        Me.LabelL6C3.Name = "LabelL6C3"
        Me.LabelL6C3.Size = New System.Drawing.Size(35, 13)
        Me.LabelL6C3.TabIndex = 49
        Me.LabelL6C3.Text = "E_reb"
        '
        'BoxL6C2
        '
        Me.BoxL6C2.Enabled = False
        Me.BoxL6C2.Location = New System.Drawing.Point(606, 232)
        Me.BoxL6C2.Name = "BoxL6C2"
        Me.BoxL6C2.Size = New System.Drawing.Size(48, 20)
        Me.BoxL6C2.TabIndex = 54
        Me.BoxL6C2.Text = "4"
        '
        'BoxL6C1
        '
        Me.BoxL6C1.Enabled = False
        Me.BoxL6C1.Location = New System.Drawing.Point(501, 233)
        Me.BoxL6C1.Name = "BoxL6C1"
        Me.BoxL6C1.Size = New System.Drawing.Size(48, 20)
        Me.BoxL6C1.TabIndex = 53
        Me.BoxL6C1.Text = "397"
        '
        'LabelL6C2
        '
        Me.LabelL6C2.AutoSize = True
        Me.LabelL6C2.Enabled = False
        Me.LabelL6C2.Location = New System.Drawing.Point(583, 236)
        Me.LabelL6C2.Name = "LabelL6C2"
        Me.LabelL6C2.Size = New System.Drawing.Size(13, 13)
        Me.LabelL6C2.TabIndex = 52
        Me.LabelL6C2.Text = "p"
        '
        'LabelL6C1
        '
        Me.LabelL6C1.AutoSize = True
        Me.LabelL6C1.Enabled = False
        Me.LabelL6C1.Location = New System.Drawing.Point(478, 235)
        Me.LabelL6C1.Name = "LabelL6C1"
        Me.LabelL6C1.Size = New System.Drawing.Size(13, 13)
        Me.LabelL6C1.TabIndex = 51
        Me.LabelL6C1.Text = "d"
        '
        'CheckBoxL1C2
        '
        Me.CheckBoxL1C2.AutoSize = True
        Me.CheckBoxL1C2.Checked = True
        Me.CheckBoxL1C2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxL1C2.Location = New System.Drawing.Point(22, 452)
        Me.CheckBoxL1C2.Name = "CheckBoxL1C2"
        Me.CheckBoxL1C2.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxL1C2.TabIndex = 55
        Me.CheckBoxL1C2.Text = "Ligação FSW"
        Me.CheckBoxL1C2.UseVisualStyleBackColor = True
        '
        'CheckBoxL2C2
        '
        Me.CheckBoxL2C2.AutoSize = True
        Me.CheckBoxL2C2.Location = New System.Drawing.Point(22, 475)
        Me.CheckBoxL2C2.Name = "CheckBoxL2C2"
        Me.CheckBoxL2C2.Size = New System.Drawing.Size(98, 17)
        Me.CheckBoxL2C2.TabIndex = 56
        Me.CheckBoxL2C2.Text = "Ligação Rebite"
        Me.CheckBoxL2C2.UseVisualStyleBackColor = True
        '
        'BoxL1C1
        '
        Me.BoxL1C1.Location = New System.Drawing.Point(500, 38)
        Me.BoxL1C1.Name = "BoxL1C1"
        Me.BoxL1C1.Size = New System.Drawing.Size(48, 20)
        Me.BoxL1C1.TabIndex = 57
        Me.BoxL1C1.Text = "700"
        '
        'BoxL2C1
        '
        Me.BoxL2C1.Location = New System.Drawing.Point(500, 64)
        Me.BoxL2C1.Name = "BoxL2C1"
        Me.BoxL2C1.Size = New System.Drawing.Size(48, 20)
        Me.BoxL2C1.TabIndex = 58
        Me.BoxL2C1.Text = "840"
        '
        'BoxL12C3
        '
        Me.BoxL12C3.Location = New System.Drawing.Point(715, 419)
        Me.BoxL12C3.Name = "BoxL12C3"
        Me.BoxL12C3.Size = New System.Drawing.Size(48, 20)
        Me.BoxL12C3.TabIndex = 59
        Me.BoxL12C3.Text = "0"
        '
        'LabelL12C3
        '
        Me.LabelL12C3.AutoSize = True
        Me.LabelL12C3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL12C3.Location = New System.Drawing.Point(478, 420)
        Me.LabelL12C3.Name = "LabelL12C3"
        Me.LabelL12C3.Size = New System.Drawing.Size(35, 17)
        Me.LabelL12C3.TabIndex = 60
        Me.LabelL12C3.Text = "FCR"
        '
        'LabelL10C3
        '
        Me.LabelL10C3.AutoSize = True
        Me.LabelL10C3.Enabled = False
        Me.LabelL10C3.Location = New System.Drawing.Point(478, 370)
        Me.LabelL10C3.Name = "LabelL10C3"
        Me.LabelL10C3.Size = New System.Drawing.Size(86, 13)
        Me.LabelL10C3.TabIndex = 61
        Me.LabelL10C3.Text = "Largura de solda"
        '
        'BoxL10C3
        '
        Me.BoxL10C3.Enabled = False
        Me.BoxL10C3.Location = New System.Drawing.Point(715, 367)
        Me.BoxL10C3.Name = "BoxL10C3"
        Me.BoxL10C3.Size = New System.Drawing.Size(47, 20)
        Me.BoxL10C3.TabIndex = 62
        '
        'CheckBoxL1C3
        '
        Me.CheckBoxL1C3.AutoSize = True
        Me.CheckBoxL1C3.Location = New System.Drawing.Point(130, 452)
        Me.CheckBoxL1C3.Name = "CheckBoxL1C3"
        Me.CheckBoxL1C3.Size = New System.Drawing.Size(47, 17)
        Me.CheckBoxL1C3.TabIndex = 63
        Me.CheckBoxL1C3.Text = "ZTA"
        Me.CheckBoxL1C3.UseVisualStyleBackColor = True
        '
        'BoxL11C3
        '
        Me.BoxL11C3.Enabled = False
        Me.BoxL11C3.Location = New System.Drawing.Point(715, 393)
        Me.BoxL11C3.Name = "BoxL11C3"
        Me.BoxL11C3.Size = New System.Drawing.Size(47, 20)
        Me.BoxL11C3.TabIndex = 64
        '
        'LabelL11C3
        '
        Me.LabelL11C3.AutoSize = True
        Me.LabelL11C3.Enabled = False
        Me.LabelL11C3.Location = New System.Drawing.Point(478, 396)
        Me.LabelL11C3.Name = "LabelL11C3"
        Me.LabelL11C3.Size = New System.Drawing.Size(45, 13)
        Me.LabelL11C3.TabIndex = 65
        Me.LabelL11C3.Text = "Fator kz"
        '
        'PanelTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 533)
        Me.Controls.Add(Me.LabelL11C3)
        Me.Controls.Add(Me.BoxL11C3)
        Me.Controls.Add(Me.CheckBoxL1C3)
        Me.Controls.Add(Me.BoxL10C3)
        Me.Controls.Add(Me.LabelL10C3)
        Me.Controls.Add(Me.LabelL12C3)
        Me.Controls.Add(Me.BoxL12C3)
        Me.Controls.Add(Me.BoxL2C1)
        Me.Controls.Add(Me.BoxL1C1)
        Me.Controls.Add(Me.CheckBoxL2C2)
        Me.Controls.Add(Me.CheckBoxL1C2)
        Me.Controls.Add(Me.BoxL6C2)
        Me.Controls.Add(Me.BoxL6C1)
        Me.Controls.Add(Me.LabelL6C2)
        Me.Controls.Add(Me.LabelL6C1)
        Me.Controls.Add(Me.BoxL6C3)
        Me.Controls.Add(Me.LabelL6C3)
        Me.Controls.Add(Me.LabelREB)
        Me.Controls.Add(Me.Hint)
        Me.Controls.Add(Me.DAT)
        Me.Controls.Add(Me.LabelDIR)
        Me.Controls.Add(Me.ButtonDIR)
        Me.Controls.Add(Me.DIR)
        Me.Controls.Add(Me.TextBoxDAT)
        Me.Controls.Add(Me.BoxL8C3)
        Me.Controls.Add(Me.BoxL9C3)
        Me.Controls.Add(Me.BoxL7C3)
        Me.Controls.Add(Me.BoxL5C2)
        Me.Controls.Add(Me.BoxL4C2)
        Me.Controls.Add(Me.BoxL3C2)
        Me.Controls.Add(Me.BoxL5C1)
        Me.Controls.Add(Me.BoxL4C1)
        Me.Controls.Add(Me.BoxL3C1)
        Me.Controls.Add(Me.BoxL1C2)
        Me.Controls.Add(Me.BoxL5C3)
        Me.Controls.Add(Me.BoxL4C3)
        Me.Controls.Add(Me.BoxL3C3)
        Me.Controls.Add(Me.BoxL2C3)
        Me.Controls.Add(Me.BoxL1C3)
        Me.Controls.Add(Me.CheckBoxL2C1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelL8C3)
        Me.Controls.Add(Me.LabelL9C3)
        Me.Controls.Add(Me.LabelL7C3)
        Me.Controls.Add(Me.LabelMALHA)
        Me.Controls.Add(Me.CheckBoxL1C1)
        Me.Controls.Add(Me.LabelREF)
        Me.Controls.Add(Me.LabelL5C2)
        Me.Controls.Add(Me.LabelL4C2)
        Me.Controls.Add(Me.LabelL3C2)
        Me.Controls.Add(Me.LabelL5C1)
        Me.Controls.Add(Me.LabelL4C1)
        Me.Controls.Add(Me.LabelL3C1)
        Me.Controls.Add(Me.LabelL1C2)
        Me.Controls.Add(Me.LabelL2C1)
        Me.Controls.Add(Me.LabelL1C1)
        Me.Controls.Add(Me.LabelL5C3)
        Me.Controls.Add(Me.LabelL4C3)
        Me.Controls.Add(Me.LabelL3C3)
        Me.Controls.Add(Me.LabelL2C3)
        Me.Controls.Add(Me.LabelL1C3)
        Me.Controls.Add(Me.LabelREV)
        Me.Controls.Add(Me.ButtonDAT)
        Me.Name = "PanelTool"
        Me.Text = "Panel Tool v4.0"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonDAT As System.Windows.Forms.Button
    Friend WithEvents LabelREV As System.Windows.Forms.Label
    Friend WithEvents LabelL1C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL2C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL3C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL4C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL5C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL1C1 As System.Windows.Forms.Label
    Friend WithEvents LabelL2C1 As System.Windows.Forms.Label
    Friend WithEvents LabelL1C2 As System.Windows.Forms.Label
    Friend WithEvents LabelL3C1 As System.Windows.Forms.Label
    Friend WithEvents LabelL4C1 As System.Windows.Forms.Label
    Friend WithEvents LabelL5C1 As System.Windows.Forms.Label
    Friend WithEvents LabelL3C2 As System.Windows.Forms.Label
    Friend WithEvents LabelL4C2 As System.Windows.Forms.Label
    Friend WithEvents LabelL5C2 As System.Windows.Forms.Label
    Friend WithEvents LabelREF As System.Windows.Forms.Label
    Friend WithEvents CheckBoxL1C1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMALHA As System.Windows.Forms.Label
    Friend WithEvents LabelL7C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL9C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL8C3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxL2C1 As System.Windows.Forms.CheckBox
    Friend WithEvents BoxL1C3 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL2C3 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL3C3 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL4C3 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL5C3 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL1C2 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL3C1 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL4C1 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL5C1 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL3C2 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL4C2 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL5C2 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL7C3 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL9C3 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL8C3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDAT As System.Windows.Forms.TextBox
    Friend WithEvents DIR As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialogDIR As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ButtonDIR As System.Windows.Forms.Button
    Friend WithEvents LabelDIR As System.Windows.Forms.Label
    Friend WithEvents DAT As System.Windows.Forms.Label
    Friend WithEvents Hint As System.Windows.Forms.Label
    Friend WithEvents LabelREB As System.Windows.Forms.Label
    Friend WithEvents BoxL6C3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelL6C3 As System.Windows.Forms.Label
    Friend WithEvents BoxL6C2 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL6C1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelL6C2 As System.Windows.Forms.Label
    Friend WithEvents LabelL6C1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxL1C2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxL2C2 As System.Windows.Forms.CheckBox
    Friend WithEvents BoxL1C1 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL2C1 As System.Windows.Forms.TextBox
    Friend WithEvents BoxL12C3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelL12C3 As System.Windows.Forms.Label
    Friend WithEvents LabelL10C3 As System.Windows.Forms.Label
    Friend WithEvents BoxL10C3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxL1C3 As System.Windows.Forms.CheckBox
    Friend WithEvents BoxL11C3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelL11C3 As System.Windows.Forms.Label

End Class
