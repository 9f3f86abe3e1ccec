Partial Class frmFeeHead
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFeeHead))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboPayMode30 = New System.Windows.Forms.ComboBox
        Me.cboPayMode29 = New System.Windows.Forms.ComboBox
        Me.cboPayMode28 = New System.Windows.Forms.ComboBox
        Me.cboPayMode27 = New System.Windows.Forms.ComboBox
        Me.cboPayMode26 = New System.Windows.Forms.ComboBox
        Me.cboPayMode25 = New System.Windows.Forms.ComboBox
        Me.cboPayMode24 = New System.Windows.Forms.ComboBox
        Me.cboPayMode23 = New System.Windows.Forms.ComboBox
        Me.cboPayMode22 = New System.Windows.Forms.ComboBox
        Me.cboPayMode21 = New System.Windows.Forms.ComboBox
        Me.cboPayMode20 = New System.Windows.Forms.ComboBox
        Me.cboPayMode19 = New System.Windows.Forms.ComboBox
        Me.cboPayMode18 = New System.Windows.Forms.ComboBox
        Me.cboPayMode17 = New System.Windows.Forms.ComboBox
        Me.cboPayMode16 = New System.Windows.Forms.ComboBox
        Me.cboPayMode15 = New System.Windows.Forms.ComboBox
        Me.cboPayMode14 = New System.Windows.Forms.ComboBox
        Me.cboPayMode13 = New System.Windows.Forms.ComboBox
        Me.cboPayMode12 = New System.Windows.Forms.ComboBox
        Me.cboPayMode11 = New System.Windows.Forms.ComboBox
        Me.cboPayMode10 = New System.Windows.Forms.ComboBox
        Me.cboPayMode09 = New System.Windows.Forms.ComboBox
        Me.cboPayMode08 = New System.Windows.Forms.ComboBox
        Me.cboPayMode07 = New System.Windows.Forms.ComboBox
        Me.cboPayMode06 = New System.Windows.Forms.ComboBox
        Me.cboPayMode05 = New System.Windows.Forms.ComboBox
        Me.cboPayMode04 = New System.Windows.Forms.ComboBox
        Me.cboPayMode03 = New System.Windows.Forms.ComboBox
        Me.cboPayMode02 = New System.Windows.Forms.ComboBox
        Me.cboPayMode01 = New System.Windows.Forms.ComboBox
        Me.txtHead30 = New System.Windows.Forms.TextBox
        Me.lblHead30 = New System.Windows.Forms.Label
        Me.txtHead28 = New System.Windows.Forms.TextBox
        Me.lblHead28 = New System.Windows.Forms.Label
        Me.txtHead26 = New System.Windows.Forms.TextBox
        Me.lblHead26 = New System.Windows.Forms.Label
        Me.txtHead24 = New System.Windows.Forms.TextBox
        Me.lblHead24 = New System.Windows.Forms.Label
        Me.txtHead22 = New System.Windows.Forms.TextBox
        Me.lblHead22 = New System.Windows.Forms.Label
        Me.txtHead29 = New System.Windows.Forms.TextBox
        Me.lblHead29 = New System.Windows.Forms.Label
        Me.txtHead20 = New System.Windows.Forms.TextBox
        Me.lblHead20 = New System.Windows.Forms.Label
        Me.txtHead27 = New System.Windows.Forms.TextBox
        Me.lblHead27 = New System.Windows.Forms.Label
        Me.txtHead25 = New System.Windows.Forms.TextBox
        Me.lblHead25 = New System.Windows.Forms.Label
        Me.txtHead23 = New System.Windows.Forms.TextBox
        Me.lblHead23 = New System.Windows.Forms.Label
        Me.txtHead21 = New System.Windows.Forms.TextBox
        Me.lblHead21 = New System.Windows.Forms.Label
        Me.txtHead19 = New System.Windows.Forms.TextBox
        Me.lblHead19 = New System.Windows.Forms.Label
        Me.txtHead18 = New System.Windows.Forms.TextBox
        Me.lblHead18 = New System.Windows.Forms.Label
        Me.lblHead06 = New System.Windows.Forms.Label
        Me.txtHead06 = New System.Windows.Forms.TextBox
        Me.txtHead04 = New System.Windows.Forms.TextBox
        Me.lblHead04 = New System.Windows.Forms.Label
        Me.txtHead16 = New System.Windows.Forms.TextBox
        Me.lblHead16 = New System.Windows.Forms.Label
        Me.txtHead14 = New System.Windows.Forms.TextBox
        Me.lblHead14 = New System.Windows.Forms.Label
        Me.txtHead12 = New System.Windows.Forms.TextBox
        Me.lblHead12 = New System.Windows.Forms.Label
        Me.txtHead10 = New System.Windows.Forms.TextBox
        Me.lblHead10 = New System.Windows.Forms.Label
        Me.txtHead02 = New System.Windows.Forms.TextBox
        Me.lblHead02 = New System.Windows.Forms.Label
        Me.txtHead17 = New System.Windows.Forms.TextBox
        Me.lblHead17 = New System.Windows.Forms.Label
        Me.txtHead08 = New System.Windows.Forms.TextBox
        Me.lblHead08 = New System.Windows.Forms.Label
        Me.txtHead15 = New System.Windows.Forms.TextBox
        Me.lblHead15 = New System.Windows.Forms.Label
        Me.txtHead13 = New System.Windows.Forms.TextBox
        Me.lblHead13 = New System.Windows.Forms.Label
        Me.txtHead11 = New System.Windows.Forms.TextBox
        Me.lblHead11 = New System.Windows.Forms.Label
        Me.txtHead09 = New System.Windows.Forms.TextBox
        Me.lblHead09 = New System.Windows.Forms.Label
        Me.txtHead03 = New System.Windows.Forms.TextBox
        Me.lblHead03 = New System.Windows.Forms.Label
        Me.txtHead01 = New System.Windows.Forms.TextBox
        Me.lblHead01 = New System.Windows.Forms.Label
        Me.txtHead07 = New System.Windows.Forms.TextBox
        Me.lblHead07 = New System.Windows.Forms.Label
        Me.txtHead05 = New System.Windows.Forms.TextBox
        Me.lblHead05 = New System.Windows.Forms.Label
        Me.txtDonation = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtLibraryNew = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSports = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMedical = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtElectric = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmdUpdate2 = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboPayMode30)
        Me.Panel1.Controls.Add(Me.cboPayMode29)
        Me.Panel1.Controls.Add(Me.cboPayMode28)
        Me.Panel1.Controls.Add(Me.cboPayMode27)
        Me.Panel1.Controls.Add(Me.cboPayMode26)
        Me.Panel1.Controls.Add(Me.cboPayMode25)
        Me.Panel1.Controls.Add(Me.cboPayMode24)
        Me.Panel1.Controls.Add(Me.cboPayMode23)
        Me.Panel1.Controls.Add(Me.cboPayMode22)
        Me.Panel1.Controls.Add(Me.cboPayMode21)
        Me.Panel1.Controls.Add(Me.cboPayMode20)
        Me.Panel1.Controls.Add(Me.cboPayMode19)
        Me.Panel1.Controls.Add(Me.cboPayMode18)
        Me.Panel1.Controls.Add(Me.cboPayMode17)
        Me.Panel1.Controls.Add(Me.cboPayMode16)
        Me.Panel1.Controls.Add(Me.cboPayMode15)
        Me.Panel1.Controls.Add(Me.cboPayMode14)
        Me.Panel1.Controls.Add(Me.cboPayMode13)
        Me.Panel1.Controls.Add(Me.cboPayMode12)
        Me.Panel1.Controls.Add(Me.cboPayMode11)
        Me.Panel1.Controls.Add(Me.cboPayMode10)
        Me.Panel1.Controls.Add(Me.cboPayMode09)
        Me.Panel1.Controls.Add(Me.cboPayMode08)
        Me.Panel1.Controls.Add(Me.cboPayMode07)
        Me.Panel1.Controls.Add(Me.cboPayMode06)
        Me.Panel1.Controls.Add(Me.cboPayMode05)
        Me.Panel1.Controls.Add(Me.cboPayMode04)
        Me.Panel1.Controls.Add(Me.cboPayMode03)
        Me.Panel1.Controls.Add(Me.cboPayMode02)
        Me.Panel1.Controls.Add(Me.cboPayMode01)
        Me.Panel1.Controls.Add(Me.txtHead30)
        Me.Panel1.Controls.Add(Me.lblHead30)
        Me.Panel1.Controls.Add(Me.txtHead28)
        Me.Panel1.Controls.Add(Me.lblHead28)
        Me.Panel1.Controls.Add(Me.txtHead26)
        Me.Panel1.Controls.Add(Me.lblHead26)
        Me.Panel1.Controls.Add(Me.txtHead24)
        Me.Panel1.Controls.Add(Me.lblHead24)
        Me.Panel1.Controls.Add(Me.txtHead22)
        Me.Panel1.Controls.Add(Me.lblHead22)
        Me.Panel1.Controls.Add(Me.txtHead29)
        Me.Panel1.Controls.Add(Me.lblHead29)
        Me.Panel1.Controls.Add(Me.txtHead20)
        Me.Panel1.Controls.Add(Me.lblHead20)
        Me.Panel1.Controls.Add(Me.txtHead27)
        Me.Panel1.Controls.Add(Me.lblHead27)
        Me.Panel1.Controls.Add(Me.txtHead25)
        Me.Panel1.Controls.Add(Me.lblHead25)
        Me.Panel1.Controls.Add(Me.txtHead23)
        Me.Panel1.Controls.Add(Me.lblHead23)
        Me.Panel1.Controls.Add(Me.txtHead21)
        Me.Panel1.Controls.Add(Me.lblHead21)
        Me.Panel1.Controls.Add(Me.txtHead19)
        Me.Panel1.Controls.Add(Me.lblHead19)
        Me.Panel1.Controls.Add(Me.txtHead18)
        Me.Panel1.Controls.Add(Me.lblHead18)
        Me.Panel1.Controls.Add(Me.lblHead06)
        Me.Panel1.Controls.Add(Me.txtHead06)
        Me.Panel1.Controls.Add(Me.txtHead04)
        Me.Panel1.Controls.Add(Me.lblHead04)
        Me.Panel1.Controls.Add(Me.txtHead16)
        Me.Panel1.Controls.Add(Me.lblHead16)
        Me.Panel1.Controls.Add(Me.txtHead14)
        Me.Panel1.Controls.Add(Me.lblHead14)
        Me.Panel1.Controls.Add(Me.txtHead12)
        Me.Panel1.Controls.Add(Me.lblHead12)
        Me.Panel1.Controls.Add(Me.txtHead10)
        Me.Panel1.Controls.Add(Me.lblHead10)
        Me.Panel1.Controls.Add(Me.txtHead02)
        Me.Panel1.Controls.Add(Me.lblHead02)
        Me.Panel1.Controls.Add(Me.txtHead17)
        Me.Panel1.Controls.Add(Me.lblHead17)
        Me.Panel1.Controls.Add(Me.txtHead08)
        Me.Panel1.Controls.Add(Me.lblHead08)
        Me.Panel1.Controls.Add(Me.txtHead15)
        Me.Panel1.Controls.Add(Me.lblHead15)
        Me.Panel1.Controls.Add(Me.txtHead13)
        Me.Panel1.Controls.Add(Me.lblHead13)
        Me.Panel1.Controls.Add(Me.txtHead11)
        Me.Panel1.Controls.Add(Me.lblHead11)
        Me.Panel1.Controls.Add(Me.txtHead09)
        Me.Panel1.Controls.Add(Me.lblHead09)
        Me.Panel1.Controls.Add(Me.txtHead03)
        Me.Panel1.Controls.Add(Me.lblHead03)
        Me.Panel1.Controls.Add(Me.txtHead01)
        Me.Panel1.Controls.Add(Me.lblHead01)
        Me.Panel1.Controls.Add(Me.txtHead07)
        Me.Panel1.Controls.Add(Me.lblHead07)
        Me.Panel1.Controls.Add(Me.txtHead05)
        Me.Panel1.Controls.Add(Me.lblHead05)
        Me.Panel1.Location = New System.Drawing.Point(198, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(762, 466)
        Me.Panel1.TabIndex = 47
        '
        'cboPayMode30
        '
        Me.cboPayMode30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode30.FormattingEnabled = True
        Me.cboPayMode30.Location = New System.Drawing.Point(609, 431)
        Me.cboPayMode30.Name = "cboPayMode30"
        Me.cboPayMode30.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode30.TabIndex = 711
        '
        'cboPayMode29
        '
        Me.cboPayMode29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode29.FormattingEnabled = True
        Me.cboPayMode29.Location = New System.Drawing.Point(233, 431)
        Me.cboPayMode29.Name = "cboPayMode29"
        Me.cboPayMode29.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode29.TabIndex = 710
        '
        'cboPayMode28
        '
        Me.cboPayMode28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode28.FormattingEnabled = True
        Me.cboPayMode28.Location = New System.Drawing.Point(609, 401)
        Me.cboPayMode28.Name = "cboPayMode28"
        Me.cboPayMode28.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode28.TabIndex = 709
        '
        'cboPayMode27
        '
        Me.cboPayMode27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode27.FormattingEnabled = True
        Me.cboPayMode27.Location = New System.Drawing.Point(233, 401)
        Me.cboPayMode27.Name = "cboPayMode27"
        Me.cboPayMode27.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode27.TabIndex = 708
        '
        'cboPayMode26
        '
        Me.cboPayMode26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode26.FormattingEnabled = True
        Me.cboPayMode26.Location = New System.Drawing.Point(609, 371)
        Me.cboPayMode26.Name = "cboPayMode26"
        Me.cboPayMode26.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode26.TabIndex = 707
        '
        'cboPayMode25
        '
        Me.cboPayMode25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode25.FormattingEnabled = True
        Me.cboPayMode25.Location = New System.Drawing.Point(233, 371)
        Me.cboPayMode25.Name = "cboPayMode25"
        Me.cboPayMode25.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode25.TabIndex = 706
        '
        'cboPayMode24
        '
        Me.cboPayMode24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode24.FormattingEnabled = True
        Me.cboPayMode24.Location = New System.Drawing.Point(609, 341)
        Me.cboPayMode24.Name = "cboPayMode24"
        Me.cboPayMode24.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode24.TabIndex = 705
        '
        'cboPayMode23
        '
        Me.cboPayMode23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode23.FormattingEnabled = True
        Me.cboPayMode23.Location = New System.Drawing.Point(233, 341)
        Me.cboPayMode23.Name = "cboPayMode23"
        Me.cboPayMode23.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode23.TabIndex = 704
        '
        'cboPayMode22
        '
        Me.cboPayMode22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode22.FormattingEnabled = True
        Me.cboPayMode22.Location = New System.Drawing.Point(609, 311)
        Me.cboPayMode22.Name = "cboPayMode22"
        Me.cboPayMode22.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode22.TabIndex = 703
        '
        'cboPayMode21
        '
        Me.cboPayMode21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode21.FormattingEnabled = True
        Me.cboPayMode21.Location = New System.Drawing.Point(233, 311)
        Me.cboPayMode21.Name = "cboPayMode21"
        Me.cboPayMode21.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode21.TabIndex = 702
        '
        'cboPayMode20
        '
        Me.cboPayMode20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode20.FormattingEnabled = True
        Me.cboPayMode20.Location = New System.Drawing.Point(609, 281)
        Me.cboPayMode20.Name = "cboPayMode20"
        Me.cboPayMode20.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode20.TabIndex = 701
        '
        'cboPayMode19
        '
        Me.cboPayMode19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode19.FormattingEnabled = True
        Me.cboPayMode19.Location = New System.Drawing.Point(233, 281)
        Me.cboPayMode19.Name = "cboPayMode19"
        Me.cboPayMode19.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode19.TabIndex = 700
        '
        'cboPayMode18
        '
        Me.cboPayMode18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode18.FormattingEnabled = True
        Me.cboPayMode18.Location = New System.Drawing.Point(609, 251)
        Me.cboPayMode18.Name = "cboPayMode18"
        Me.cboPayMode18.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode18.TabIndex = 699
        '
        'cboPayMode17
        '
        Me.cboPayMode17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode17.FormattingEnabled = True
        Me.cboPayMode17.Location = New System.Drawing.Point(233, 251)
        Me.cboPayMode17.Name = "cboPayMode17"
        Me.cboPayMode17.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode17.TabIndex = 698
        '
        'cboPayMode16
        '
        Me.cboPayMode16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode16.FormattingEnabled = True
        Me.cboPayMode16.Location = New System.Drawing.Point(609, 221)
        Me.cboPayMode16.Name = "cboPayMode16"
        Me.cboPayMode16.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode16.TabIndex = 697
        '
        'cboPayMode15
        '
        Me.cboPayMode15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode15.FormattingEnabled = True
        Me.cboPayMode15.Location = New System.Drawing.Point(233, 221)
        Me.cboPayMode15.Name = "cboPayMode15"
        Me.cboPayMode15.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode15.TabIndex = 696
        '
        'cboPayMode14
        '
        Me.cboPayMode14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode14.FormattingEnabled = True
        Me.cboPayMode14.Location = New System.Drawing.Point(609, 191)
        Me.cboPayMode14.Name = "cboPayMode14"
        Me.cboPayMode14.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode14.TabIndex = 695
        '
        'cboPayMode13
        '
        Me.cboPayMode13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode13.FormattingEnabled = True
        Me.cboPayMode13.Location = New System.Drawing.Point(233, 191)
        Me.cboPayMode13.Name = "cboPayMode13"
        Me.cboPayMode13.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode13.TabIndex = 694
        '
        'cboPayMode12
        '
        Me.cboPayMode12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode12.FormattingEnabled = True
        Me.cboPayMode12.Location = New System.Drawing.Point(609, 161)
        Me.cboPayMode12.Name = "cboPayMode12"
        Me.cboPayMode12.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode12.TabIndex = 693
        '
        'cboPayMode11
        '
        Me.cboPayMode11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode11.FormattingEnabled = True
        Me.cboPayMode11.Location = New System.Drawing.Point(233, 161)
        Me.cboPayMode11.Name = "cboPayMode11"
        Me.cboPayMode11.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode11.TabIndex = 692
        '
        'cboPayMode10
        '
        Me.cboPayMode10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode10.FormattingEnabled = True
        Me.cboPayMode10.Location = New System.Drawing.Point(609, 131)
        Me.cboPayMode10.Name = "cboPayMode10"
        Me.cboPayMode10.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode10.TabIndex = 691
        '
        'cboPayMode09
        '
        Me.cboPayMode09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode09.FormattingEnabled = True
        Me.cboPayMode09.Location = New System.Drawing.Point(233, 131)
        Me.cboPayMode09.Name = "cboPayMode09"
        Me.cboPayMode09.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode09.TabIndex = 690
        '
        'cboPayMode08
        '
        Me.cboPayMode08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode08.FormattingEnabled = True
        Me.cboPayMode08.Location = New System.Drawing.Point(609, 101)
        Me.cboPayMode08.Name = "cboPayMode08"
        Me.cboPayMode08.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode08.TabIndex = 689
        '
        'cboPayMode07
        '
        Me.cboPayMode07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode07.FormattingEnabled = True
        Me.cboPayMode07.Location = New System.Drawing.Point(233, 101)
        Me.cboPayMode07.Name = "cboPayMode07"
        Me.cboPayMode07.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode07.TabIndex = 688
        '
        'cboPayMode06
        '
        Me.cboPayMode06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode06.FormattingEnabled = True
        Me.cboPayMode06.Location = New System.Drawing.Point(609, 71)
        Me.cboPayMode06.Name = "cboPayMode06"
        Me.cboPayMode06.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode06.TabIndex = 687
        '
        'cboPayMode05
        '
        Me.cboPayMode05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode05.FormattingEnabled = True
        Me.cboPayMode05.Location = New System.Drawing.Point(233, 71)
        Me.cboPayMode05.Name = "cboPayMode05"
        Me.cboPayMode05.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode05.TabIndex = 686
        '
        'cboPayMode04
        '
        Me.cboPayMode04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode04.FormattingEnabled = True
        Me.cboPayMode04.Location = New System.Drawing.Point(609, 41)
        Me.cboPayMode04.Name = "cboPayMode04"
        Me.cboPayMode04.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode04.TabIndex = 685
        '
        'cboPayMode03
        '
        Me.cboPayMode03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode03.FormattingEnabled = True
        Me.cboPayMode03.Location = New System.Drawing.Point(233, 41)
        Me.cboPayMode03.Name = "cboPayMode03"
        Me.cboPayMode03.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode03.TabIndex = 684
        '
        'cboPayMode02
        '
        Me.cboPayMode02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode02.FormattingEnabled = True
        Me.cboPayMode02.Location = New System.Drawing.Point(609, 11)
        Me.cboPayMode02.Name = "cboPayMode02"
        Me.cboPayMode02.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode02.TabIndex = 683
        '
        'cboPayMode01
        '
        Me.cboPayMode01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode01.FormattingEnabled = True
        Me.cboPayMode01.Location = New System.Drawing.Point(233, 11)
        Me.cboPayMode01.Name = "cboPayMode01"
        Me.cboPayMode01.Size = New System.Drawing.Size(139, 24)
        Me.cboPayMode01.TabIndex = 682
        '
        'txtHead30
        '
        Me.txtHead30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead30.Location = New System.Drawing.Point(442, 431)
        Me.txtHead30.Name = "txtHead30"
        Me.txtHead30.Size = New System.Drawing.Size(160, 23)
        Me.txtHead30.TabIndex = 680
        '
        'lblHead30
        '
        Me.lblHead30.AutoSize = True
        Me.lblHead30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead30.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead30.Location = New System.Drawing.Point(390, 431)
        Me.lblHead30.Name = "lblHead30"
        Me.lblHead30.Size = New System.Drawing.Size(35, 16)
        Me.lblHead30.TabIndex = 681
        Me.lblHead30.Text = "H30"
        '
        'txtHead28
        '
        Me.txtHead28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead28.Location = New System.Drawing.Point(442, 401)
        Me.txtHead28.Name = "txtHead28"
        Me.txtHead28.Size = New System.Drawing.Size(160, 23)
        Me.txtHead28.TabIndex = 678
        '
        'lblHead28
        '
        Me.lblHead28.AutoSize = True
        Me.lblHead28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead28.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead28.Location = New System.Drawing.Point(390, 401)
        Me.lblHead28.Name = "lblHead28"
        Me.lblHead28.Size = New System.Drawing.Size(35, 16)
        Me.lblHead28.TabIndex = 679
        Me.lblHead28.Text = "H28"
        '
        'txtHead26
        '
        Me.txtHead26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead26.Location = New System.Drawing.Point(442, 371)
        Me.txtHead26.Name = "txtHead26"
        Me.txtHead26.Size = New System.Drawing.Size(160, 23)
        Me.txtHead26.TabIndex = 676
        '
        'lblHead26
        '
        Me.lblHead26.AutoSize = True
        Me.lblHead26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead26.Location = New System.Drawing.Point(390, 371)
        Me.lblHead26.Name = "lblHead26"
        Me.lblHead26.Size = New System.Drawing.Size(35, 16)
        Me.lblHead26.TabIndex = 677
        Me.lblHead26.Text = "H26"
        '
        'txtHead24
        '
        Me.txtHead24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead24.Location = New System.Drawing.Point(442, 341)
        Me.txtHead24.Name = "txtHead24"
        Me.txtHead24.Size = New System.Drawing.Size(160, 23)
        Me.txtHead24.TabIndex = 674
        '
        'lblHead24
        '
        Me.lblHead24.AutoSize = True
        Me.lblHead24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead24.Location = New System.Drawing.Point(390, 341)
        Me.lblHead24.Name = "lblHead24"
        Me.lblHead24.Size = New System.Drawing.Size(35, 16)
        Me.lblHead24.TabIndex = 675
        Me.lblHead24.Text = "H24"
        '
        'txtHead22
        '
        Me.txtHead22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead22.Location = New System.Drawing.Point(442, 311)
        Me.txtHead22.Name = "txtHead22"
        Me.txtHead22.Size = New System.Drawing.Size(160, 23)
        Me.txtHead22.TabIndex = 672
        '
        'lblHead22
        '
        Me.lblHead22.AutoSize = True
        Me.lblHead22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead22.Location = New System.Drawing.Point(390, 311)
        Me.lblHead22.Name = "lblHead22"
        Me.lblHead22.Size = New System.Drawing.Size(35, 16)
        Me.lblHead22.TabIndex = 673
        Me.lblHead22.Text = "H22"
        '
        'txtHead29
        '
        Me.txtHead29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead29.Location = New System.Drawing.Point(66, 431)
        Me.txtHead29.Name = "txtHead29"
        Me.txtHead29.Size = New System.Drawing.Size(160, 23)
        Me.txtHead29.TabIndex = 670
        '
        'lblHead29
        '
        Me.lblHead29.AutoSize = True
        Me.lblHead29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead29.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead29.Location = New System.Drawing.Point(10, 431)
        Me.lblHead29.Name = "lblHead29"
        Me.lblHead29.Size = New System.Drawing.Size(35, 16)
        Me.lblHead29.TabIndex = 671
        Me.lblHead29.Text = "H29"
        '
        'txtHead20
        '
        Me.txtHead20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead20.Location = New System.Drawing.Point(442, 281)
        Me.txtHead20.Name = "txtHead20"
        Me.txtHead20.Size = New System.Drawing.Size(160, 23)
        Me.txtHead20.TabIndex = 668
        '
        'lblHead20
        '
        Me.lblHead20.AutoSize = True
        Me.lblHead20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead20.Location = New System.Drawing.Point(390, 281)
        Me.lblHead20.Name = "lblHead20"
        Me.lblHead20.Size = New System.Drawing.Size(35, 16)
        Me.lblHead20.TabIndex = 669
        Me.lblHead20.Text = "H20"
        '
        'txtHead27
        '
        Me.txtHead27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead27.Location = New System.Drawing.Point(66, 401)
        Me.txtHead27.Name = "txtHead27"
        Me.txtHead27.Size = New System.Drawing.Size(160, 23)
        Me.txtHead27.TabIndex = 666
        '
        'lblHead27
        '
        Me.lblHead27.AutoSize = True
        Me.lblHead27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead27.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead27.Location = New System.Drawing.Point(10, 401)
        Me.lblHead27.Name = "lblHead27"
        Me.lblHead27.Size = New System.Drawing.Size(35, 16)
        Me.lblHead27.TabIndex = 667
        Me.lblHead27.Text = "H27"
        '
        'txtHead25
        '
        Me.txtHead25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead25.Location = New System.Drawing.Point(66, 371)
        Me.txtHead25.Name = "txtHead25"
        Me.txtHead25.Size = New System.Drawing.Size(160, 23)
        Me.txtHead25.TabIndex = 664
        '
        'lblHead25
        '
        Me.lblHead25.AutoSize = True
        Me.lblHead25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead25.Location = New System.Drawing.Point(10, 371)
        Me.lblHead25.Name = "lblHead25"
        Me.lblHead25.Size = New System.Drawing.Size(35, 16)
        Me.lblHead25.TabIndex = 665
        Me.lblHead25.Text = "H25"
        '
        'txtHead23
        '
        Me.txtHead23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead23.Location = New System.Drawing.Point(66, 341)
        Me.txtHead23.Name = "txtHead23"
        Me.txtHead23.Size = New System.Drawing.Size(160, 23)
        Me.txtHead23.TabIndex = 662
        '
        'lblHead23
        '
        Me.lblHead23.AutoSize = True
        Me.lblHead23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead23.Location = New System.Drawing.Point(10, 341)
        Me.lblHead23.Name = "lblHead23"
        Me.lblHead23.Size = New System.Drawing.Size(35, 16)
        Me.lblHead23.TabIndex = 663
        Me.lblHead23.Text = "H23"
        '
        'txtHead21
        '
        Me.txtHead21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead21.Location = New System.Drawing.Point(66, 311)
        Me.txtHead21.Name = "txtHead21"
        Me.txtHead21.Size = New System.Drawing.Size(160, 23)
        Me.txtHead21.TabIndex = 660
        '
        'lblHead21
        '
        Me.lblHead21.AutoSize = True
        Me.lblHead21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead21.Location = New System.Drawing.Point(10, 311)
        Me.lblHead21.Name = "lblHead21"
        Me.lblHead21.Size = New System.Drawing.Size(35, 16)
        Me.lblHead21.TabIndex = 661
        Me.lblHead21.Text = "H21"
        '
        'txtHead19
        '
        Me.txtHead19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead19.Location = New System.Drawing.Point(66, 281)
        Me.txtHead19.Name = "txtHead19"
        Me.txtHead19.Size = New System.Drawing.Size(160, 23)
        Me.txtHead19.TabIndex = 658
        '
        'lblHead19
        '
        Me.lblHead19.AutoSize = True
        Me.lblHead19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead19.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead19.Location = New System.Drawing.Point(10, 281)
        Me.lblHead19.Name = "lblHead19"
        Me.lblHead19.Size = New System.Drawing.Size(35, 16)
        Me.lblHead19.TabIndex = 659
        Me.lblHead19.Text = "H19"
        '
        'txtHead18
        '
        Me.txtHead18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead18.Location = New System.Drawing.Point(442, 251)
        Me.txtHead18.Name = "txtHead18"
        Me.txtHead18.Size = New System.Drawing.Size(160, 23)
        Me.txtHead18.TabIndex = 656
        '
        'lblHead18
        '
        Me.lblHead18.AutoSize = True
        Me.lblHead18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead18.Location = New System.Drawing.Point(390, 251)
        Me.lblHead18.Name = "lblHead18"
        Me.lblHead18.Size = New System.Drawing.Size(35, 16)
        Me.lblHead18.TabIndex = 657
        Me.lblHead18.Text = "H18"
        '
        'lblHead06
        '
        Me.lblHead06.AutoSize = True
        Me.lblHead06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead06.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead06.Location = New System.Drawing.Point(390, 71)
        Me.lblHead06.Name = "lblHead06"
        Me.lblHead06.Size = New System.Drawing.Size(35, 16)
        Me.lblHead06.TabIndex = 655
        Me.lblHead06.Text = "H06"
        '
        'txtHead06
        '
        Me.txtHead06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead06.Location = New System.Drawing.Point(442, 71)
        Me.txtHead06.Name = "txtHead06"
        Me.txtHead06.Size = New System.Drawing.Size(160, 23)
        Me.txtHead06.TabIndex = 654
        '
        'txtHead04
        '
        Me.txtHead04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead04.Location = New System.Drawing.Point(442, 41)
        Me.txtHead04.Name = "txtHead04"
        Me.txtHead04.Size = New System.Drawing.Size(160, 23)
        Me.txtHead04.TabIndex = 652
        '
        'lblHead04
        '
        Me.lblHead04.AutoSize = True
        Me.lblHead04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead04.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead04.Location = New System.Drawing.Point(390, 41)
        Me.lblHead04.Name = "lblHead04"
        Me.lblHead04.Size = New System.Drawing.Size(35, 16)
        Me.lblHead04.TabIndex = 653
        Me.lblHead04.Text = "H04"
        '
        'txtHead16
        '
        Me.txtHead16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead16.Location = New System.Drawing.Point(442, 221)
        Me.txtHead16.Name = "txtHead16"
        Me.txtHead16.Size = New System.Drawing.Size(160, 23)
        Me.txtHead16.TabIndex = 650
        '
        'lblHead16
        '
        Me.lblHead16.AutoSize = True
        Me.lblHead16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead16.Location = New System.Drawing.Point(390, 221)
        Me.lblHead16.Name = "lblHead16"
        Me.lblHead16.Size = New System.Drawing.Size(35, 16)
        Me.lblHead16.TabIndex = 651
        Me.lblHead16.Text = "H16"
        '
        'txtHead14
        '
        Me.txtHead14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead14.Location = New System.Drawing.Point(442, 191)
        Me.txtHead14.Name = "txtHead14"
        Me.txtHead14.Size = New System.Drawing.Size(160, 23)
        Me.txtHead14.TabIndex = 648
        '
        'lblHead14
        '
        Me.lblHead14.AutoSize = True
        Me.lblHead14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead14.Location = New System.Drawing.Point(390, 191)
        Me.lblHead14.Name = "lblHead14"
        Me.lblHead14.Size = New System.Drawing.Size(35, 16)
        Me.lblHead14.TabIndex = 649
        Me.lblHead14.Text = "H14"
        '
        'txtHead12
        '
        Me.txtHead12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead12.Location = New System.Drawing.Point(442, 161)
        Me.txtHead12.Name = "txtHead12"
        Me.txtHead12.Size = New System.Drawing.Size(160, 23)
        Me.txtHead12.TabIndex = 646
        '
        'lblHead12
        '
        Me.lblHead12.AutoSize = True
        Me.lblHead12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead12.Location = New System.Drawing.Point(390, 161)
        Me.lblHead12.Name = "lblHead12"
        Me.lblHead12.Size = New System.Drawing.Size(35, 16)
        Me.lblHead12.TabIndex = 647
        Me.lblHead12.Text = "H12"
        '
        'txtHead10
        '
        Me.txtHead10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead10.Location = New System.Drawing.Point(442, 131)
        Me.txtHead10.Name = "txtHead10"
        Me.txtHead10.Size = New System.Drawing.Size(160, 23)
        Me.txtHead10.TabIndex = 644
        '
        'lblHead10
        '
        Me.lblHead10.AutoSize = True
        Me.lblHead10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead10.Location = New System.Drawing.Point(390, 131)
        Me.lblHead10.Name = "lblHead10"
        Me.lblHead10.Size = New System.Drawing.Size(35, 16)
        Me.lblHead10.TabIndex = 645
        Me.lblHead10.Text = "H10"
        '
        'txtHead02
        '
        Me.txtHead02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead02.Location = New System.Drawing.Point(442, 11)
        Me.txtHead02.Name = "txtHead02"
        Me.txtHead02.Size = New System.Drawing.Size(160, 23)
        Me.txtHead02.TabIndex = 642
        '
        'lblHead02
        '
        Me.lblHead02.AutoSize = True
        Me.lblHead02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead02.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead02.Location = New System.Drawing.Point(390, 11)
        Me.lblHead02.Name = "lblHead02"
        Me.lblHead02.Size = New System.Drawing.Size(35, 16)
        Me.lblHead02.TabIndex = 643
        Me.lblHead02.Text = "H02"
        '
        'txtHead17
        '
        Me.txtHead17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead17.Location = New System.Drawing.Point(66, 251)
        Me.txtHead17.Name = "txtHead17"
        Me.txtHead17.Size = New System.Drawing.Size(160, 23)
        Me.txtHead17.TabIndex = 640
        '
        'lblHead17
        '
        Me.lblHead17.AutoSize = True
        Me.lblHead17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead17.Location = New System.Drawing.Point(10, 251)
        Me.lblHead17.Name = "lblHead17"
        Me.lblHead17.Size = New System.Drawing.Size(35, 16)
        Me.lblHead17.TabIndex = 641
        Me.lblHead17.Text = "H17"
        '
        'txtHead08
        '
        Me.txtHead08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead08.Location = New System.Drawing.Point(442, 101)
        Me.txtHead08.Name = "txtHead08"
        Me.txtHead08.Size = New System.Drawing.Size(160, 23)
        Me.txtHead08.TabIndex = 638
        '
        'lblHead08
        '
        Me.lblHead08.AutoSize = True
        Me.lblHead08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead08.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead08.Location = New System.Drawing.Point(390, 101)
        Me.lblHead08.Name = "lblHead08"
        Me.lblHead08.Size = New System.Drawing.Size(35, 16)
        Me.lblHead08.TabIndex = 639
        Me.lblHead08.Text = "H08"
        '
        'txtHead15
        '
        Me.txtHead15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead15.Location = New System.Drawing.Point(66, 221)
        Me.txtHead15.Name = "txtHead15"
        Me.txtHead15.Size = New System.Drawing.Size(160, 23)
        Me.txtHead15.TabIndex = 634
        '
        'lblHead15
        '
        Me.lblHead15.AutoSize = True
        Me.lblHead15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead15.Location = New System.Drawing.Point(10, 221)
        Me.lblHead15.Name = "lblHead15"
        Me.lblHead15.Size = New System.Drawing.Size(35, 16)
        Me.lblHead15.TabIndex = 635
        Me.lblHead15.Text = "H15"
        '
        'txtHead13
        '
        Me.txtHead13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead13.Location = New System.Drawing.Point(66, 191)
        Me.txtHead13.Name = "txtHead13"
        Me.txtHead13.Size = New System.Drawing.Size(160, 23)
        Me.txtHead13.TabIndex = 632
        '
        'lblHead13
        '
        Me.lblHead13.AutoSize = True
        Me.lblHead13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead13.Location = New System.Drawing.Point(10, 191)
        Me.lblHead13.Name = "lblHead13"
        Me.lblHead13.Size = New System.Drawing.Size(35, 16)
        Me.lblHead13.TabIndex = 633
        Me.lblHead13.Text = "H13"
        '
        'txtHead11
        '
        Me.txtHead11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead11.Location = New System.Drawing.Point(66, 161)
        Me.txtHead11.Name = "txtHead11"
        Me.txtHead11.Size = New System.Drawing.Size(160, 23)
        Me.txtHead11.TabIndex = 630
        '
        'lblHead11
        '
        Me.lblHead11.AutoSize = True
        Me.lblHead11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead11.Location = New System.Drawing.Point(10, 161)
        Me.lblHead11.Name = "lblHead11"
        Me.lblHead11.Size = New System.Drawing.Size(35, 16)
        Me.lblHead11.TabIndex = 631
        Me.lblHead11.Text = "H11"
        '
        'txtHead09
        '
        Me.txtHead09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead09.Location = New System.Drawing.Point(66, 131)
        Me.txtHead09.Name = "txtHead09"
        Me.txtHead09.Size = New System.Drawing.Size(160, 23)
        Me.txtHead09.TabIndex = 628
        '
        'lblHead09
        '
        Me.lblHead09.AutoSize = True
        Me.lblHead09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead09.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead09.Location = New System.Drawing.Point(10, 131)
        Me.lblHead09.Name = "lblHead09"
        Me.lblHead09.Size = New System.Drawing.Size(35, 16)
        Me.lblHead09.TabIndex = 629
        Me.lblHead09.Text = "H09"
        '
        'txtHead03
        '
        Me.txtHead03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead03.Location = New System.Drawing.Point(66, 41)
        Me.txtHead03.Name = "txtHead03"
        Me.txtHead03.Size = New System.Drawing.Size(160, 23)
        Me.txtHead03.TabIndex = 626
        '
        'lblHead03
        '
        Me.lblHead03.AutoSize = True
        Me.lblHead03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead03.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead03.Location = New System.Drawing.Point(10, 41)
        Me.lblHead03.Name = "lblHead03"
        Me.lblHead03.Size = New System.Drawing.Size(35, 16)
        Me.lblHead03.TabIndex = 627
        Me.lblHead03.Text = "H03"
        '
        'txtHead01
        '
        Me.txtHead01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead01.Location = New System.Drawing.Point(66, 11)
        Me.txtHead01.Name = "txtHead01"
        Me.txtHead01.Size = New System.Drawing.Size(160, 23)
        Me.txtHead01.TabIndex = 624
        '
        'lblHead01
        '
        Me.lblHead01.AutoSize = True
        Me.lblHead01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead01.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead01.Location = New System.Drawing.Point(10, 11)
        Me.lblHead01.Name = "lblHead01"
        Me.lblHead01.Size = New System.Drawing.Size(35, 16)
        Me.lblHead01.TabIndex = 625
        Me.lblHead01.Text = "H01"
        '
        'txtHead07
        '
        Me.txtHead07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead07.Location = New System.Drawing.Point(66, 101)
        Me.txtHead07.Name = "txtHead07"
        Me.txtHead07.Size = New System.Drawing.Size(160, 23)
        Me.txtHead07.TabIndex = 622
        '
        'lblHead07
        '
        Me.lblHead07.AutoSize = True
        Me.lblHead07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead07.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead07.Location = New System.Drawing.Point(10, 101)
        Me.lblHead07.Name = "lblHead07"
        Me.lblHead07.Size = New System.Drawing.Size(35, 16)
        Me.lblHead07.TabIndex = 623
        Me.lblHead07.Text = "H07"
        '
        'txtHead05
        '
        Me.txtHead05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHead05.Location = New System.Drawing.Point(66, 71)
        Me.txtHead05.Name = "txtHead05"
        Me.txtHead05.Size = New System.Drawing.Size(160, 23)
        Me.txtHead05.TabIndex = 620
        '
        'lblHead05
        '
        Me.lblHead05.AutoSize = True
        Me.lblHead05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead05.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHead05.Location = New System.Drawing.Point(10, 71)
        Me.lblHead05.Name = "lblHead05"
        Me.lblHead05.Size = New System.Drawing.Size(35, 16)
        Me.lblHead05.TabIndex = 621
        Me.lblHead05.Text = "H05"
        '
        'txtDonation
        '
        Me.txtDonation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDonation.Location = New System.Drawing.Point(986, 776)
        Me.txtDonation.Name = "txtDonation"
        Me.txtDonation.Size = New System.Drawing.Size(90, 20)
        Me.txtDonation.TabIndex = 636
        Me.txtDonation.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(858, 776)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 18)
        Me.Label27.TabIndex = 637
        Me.Label27.Text = "Donation"
        Me.Label27.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(152, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 25)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Fee Head"
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(498, 558)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(60, 25)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(575, 558)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(50, 25)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtLibraryNew)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtSports)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtMedical)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.txtElectric)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Location = New System.Drawing.Point(439, 767)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 117)
        Me.Panel2.TabIndex = 611
        '
        'txtLibraryNew
        '
        Me.txtLibraryNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibraryNew.Location = New System.Drawing.Point(88, 81)
        Me.txtLibraryNew.Name = "txtLibraryNew"
        Me.txtLibraryNew.Size = New System.Drawing.Size(90, 20)
        Me.txtLibraryNew.TabIndex = 652
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(25, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 18)
        Me.Label4.TabIndex = 653
        Me.Label4.Text = "Library"
        '
        'txtSports
        '
        Me.txtSports.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSports.Location = New System.Drawing.Point(88, 55)
        Me.txtSports.Name = "txtSports"
        Me.txtSports.Size = New System.Drawing.Size(90, 20)
        Me.txtSports.TabIndex = 642
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(25, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 18)
        Me.Label10.TabIndex = 643
        Me.Label10.Text = "Sports"
        '
        'txtMedical
        '
        Me.txtMedical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedical.Location = New System.Drawing.Point(88, 29)
        Me.txtMedical.Name = "txtMedical"
        Me.txtMedical.Size = New System.Drawing.Size(90, 20)
        Me.txtMedical.TabIndex = 626
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(25, 34)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 18)
        Me.Label34.TabIndex = 627
        Me.Label34.Text = "Medical"
        '
        'txtElectric
        '
        Me.txtElectric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElectric.Location = New System.Drawing.Point(88, 3)
        Me.txtElectric.Name = "txtElectric"
        Me.txtElectric.Size = New System.Drawing.Size(90, 20)
        Me.txtElectric.TabIndex = 624
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(25, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 18)
        Me.Label35.TabIndex = 625
        Me.Label35.Text = "Electric"
        '
        'cmdUpdate2
        '
        Me.cmdUpdate2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdUpdate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate2.Location = New System.Drawing.Point(645, 805)
        Me.cmdUpdate2.Name = "cmdUpdate2"
        Me.cmdUpdate2.Size = New System.Drawing.Size(65, 23)
        Me.cmdUpdate2.TabIndex = 612
        Me.cmdUpdate2.Text = "Update"
        Me.cmdUpdate2.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(375, 610)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(375, 16)
        Me.lblMsg.TabIndex = 638
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmFeeHead
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdUpdate2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtDonation)
        Me.Controls.Add(Me.lblMsg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFeeHead"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fee Head"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
