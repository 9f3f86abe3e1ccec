<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookSearch1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.gridRegister = New System.Windows.Forms.DataGrid
        Me.Items = New System.Windows.Forms.LinkLabel
        Me.rdoAccessionNo = New System.Windows.Forms.RadioButton
        Me.rdoAuthor = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdoPublisher = New System.Windows.Forms.RadioButton
        Me.rdoTittle = New System.Windows.Forms.RadioButton
        Me.cboSearch = New System.Windows.Forms.ComboBox
        Me.QryOutstandingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.lblSearch = New System.Windows.Forms.Label
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.QryOutstandingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(751, 48)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(80, 65)
        Me.cmdGo.TabIndex = 1025
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(837, 48)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 65)
        Me.cmdExit.TabIndex = 1026
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'gridRegister
        '
        Me.gridRegister.BackColor = System.Drawing.SystemColors.Control
        Me.gridRegister.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridRegister.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.CaptionVisible = False
        Me.gridRegister.DataMember = ""
        Me.gridRegister.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridRegister.Location = New System.Drawing.Point(173, 127)
        Me.gridRegister.Name = "gridRegister"
        Me.gridRegister.PreferredRowHeight = 30
        Me.gridRegister.ReadOnly = True
        Me.gridRegister.RowHeadersVisible = False
        Me.gridRegister.RowHeaderWidth = 15
        Me.gridRegister.Size = New System.Drawing.Size(773, 353)
        Me.gridRegister.TabIndex = 1027
        '
        'Items
        '
        Me.Items.ActiveLinkColor = System.Drawing.Color.Yellow
        Me.Items.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Items.DisabledLinkColor = System.Drawing.SystemColors.ButtonFace
        Me.Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Items.LinkColor = System.Drawing.Color.Red
        Me.Items.Location = New System.Drawing.Point(184, 464)
        Me.Items.Name = "Items"
        Me.Items.Size = New System.Drawing.Size(71, 16)
        Me.Items.TabIndex = 1031
        Me.Items.TabStop = True
        Me.Items.Text = "Items"
        '
        'rdoAccessionNo
        '
        Me.rdoAccessionNo.AutoSize = True
        Me.rdoAccessionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAccessionNo.ForeColor = System.Drawing.Color.Red
        Me.rdoAccessionNo.Location = New System.Drawing.Point(122, 30)
        Me.rdoAccessionNo.Name = "rdoAccessionNo"
        Me.rdoAccessionNo.Size = New System.Drawing.Size(124, 21)
        Me.rdoAccessionNo.TabIndex = 1018
        Me.rdoAccessionNo.TabStop = True
        Me.rdoAccessionNo.Text = "Accession No"
        Me.rdoAccessionNo.UseVisualStyleBackColor = True
        '
        'rdoAuthor
        '
        Me.rdoAuthor.AutoSize = True
        Me.rdoAuthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAuthor.ForeColor = System.Drawing.Color.Red
        Me.rdoAuthor.Location = New System.Drawing.Point(24, 64)
        Me.rdoAuthor.Name = "rdoAuthor"
        Me.rdoAuthor.Size = New System.Drawing.Size(74, 21)
        Me.rdoAuthor.TabIndex = 1019
        Me.rdoAuthor.TabStop = True
        Me.rdoAuthor.Text = "Author"
        Me.rdoAuthor.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoPublisher)
        Me.GroupBox2.Controls.Add(Me.rdoAuthor)
        Me.GroupBox2.Controls.Add(Me.rdoAccessionNo)
        Me.GroupBox2.Controls.Add(Me.rdoTittle)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(1024, 71)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 99)
        Me.GroupBox2.TabIndex = 1023
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search By"
        '
        'rdoPublisher
        '
        Me.rdoPublisher.AutoSize = True
        Me.rdoPublisher.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPublisher.ForeColor = System.Drawing.Color.Red
        Me.rdoPublisher.Location = New System.Drawing.Point(122, 64)
        Me.rdoPublisher.Name = "rdoPublisher"
        Me.rdoPublisher.Size = New System.Drawing.Size(94, 21)
        Me.rdoPublisher.TabIndex = 1020
        Me.rdoPublisher.TabStop = True
        Me.rdoPublisher.Text = "Publisher"
        Me.rdoPublisher.UseVisualStyleBackColor = True
        '
        'rdoTittle
        '
        Me.rdoTittle.AutoSize = True
        Me.rdoTittle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTittle.ForeColor = System.Drawing.Color.Red
        Me.rdoTittle.Location = New System.Drawing.Point(24, 30)
        Me.rdoTittle.Name = "rdoTittle"
        Me.rdoTittle.Size = New System.Drawing.Size(63, 21)
        Me.rdoTittle.TabIndex = 1017
        Me.rdoTittle.TabStop = True
        Me.rdoTittle.Text = "Tittle"
        Me.rdoTittle.UseVisualStyleBackColor = True
        '
        'cboSearch
        '
        Me.cboSearch.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.QryOutstandingBindingSource, "AccountName", True))
        Me.cboSearch.DropDownWidth = 500
        Me.cboSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Location = New System.Drawing.Point(332, 89)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(387, 24)
        Me.cboSearch.TabIndex = 1033
        '
        'QryOutstandingBindingSource
        '
        Me.QryOutstandingBindingSource.DataMember = "QryOutstanding"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(216, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 1046
        Me.Label2.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"Tittle", "Accession No", "Author", "Publisher"})
        Me.cboCategory.Location = New System.Drawing.Point(332, 48)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(387, 24)
        Me.cboCategory.TabIndex = 1045
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSearch.Location = New System.Drawing.Point(216, 89)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(76, 16)
        Me.lblSearch.TabIndex = 1044
        Me.lblSearch.Text = "A/c Name"
        '
        'frmBookSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.gridRegister)
        Me.Controls.Add(Me.cboSearch)
        Me.Controls.Add(Me.Items)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmBookSearch"
        Me.Text = "Book Search"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.QryOutstandingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents gridRegister As System.Windows.Forms.DataGrid
    Friend WithEvents Items As System.Windows.Forms.LinkLabel
    Friend WithEvents rdoAccessionNo As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAuthor As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPublisher As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTittle As System.Windows.Forms.RadioButton
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents QryOutstandingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
End Class
