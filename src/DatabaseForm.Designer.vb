<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DatabaseForm))
        Me.ButtonViewGMLog = New System.Windows.Forms.Button()
        Me.comboboxgmname = New System.Windows.Forms.ComboBox()
        Me.comboboxgmaccount = New System.Windows.Forms.ComboBox()
        Me.databasemain = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radioviewkick = New System.Windows.Forms.RadioButton()
        Me.radioviewbanunban = New System.Windows.Forms.RadioButton()
        Me.radioviewenchants = New System.Windows.Forms.RadioButton()
        Me.radioviewgiveskills = New System.Windows.Forms.RadioButton()
        Me.radioviewclasschange = New System.Windows.Forms.RadioButton()
        Me.radioviewlvlups = New System.Windows.Forms.RadioButton()
        Me.radioviewtrades = New System.Windows.Forms.RadioButton()
        Me.radioviewall = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.databasemain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonViewGMLog
        '
        Me.ButtonViewGMLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonViewGMLog.Location = New System.Drawing.Point(914, 9)
        Me.ButtonViewGMLog.Name = "ButtonViewGMLog"
        Me.ButtonViewGMLog.Size = New System.Drawing.Size(121, 29)
        Me.ButtonViewGMLog.TabIndex = 1
        Me.ButtonViewGMLog.Text = "View GM Log"
        Me.ButtonViewGMLog.UseVisualStyleBackColor = True
        '
        'comboboxgmname
        '
        Me.comboboxgmname.DropDownHeight = 200
        Me.comboboxgmname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboboxgmname.FormattingEnabled = True
        Me.comboboxgmname.IntegralHeight = False
        Me.comboboxgmname.Location = New System.Drawing.Point(6, 13)
        Me.comboboxgmname.Name = "comboboxgmname"
        Me.comboboxgmname.Size = New System.Drawing.Size(167, 21)
        Me.comboboxgmname.TabIndex = 2
        '
        'comboboxgmaccount
        '
        Me.comboboxgmaccount.DropDownHeight = 200
        Me.comboboxgmaccount.FormattingEnabled = True
        Me.comboboxgmaccount.IntegralHeight = False
        Me.comboboxgmaccount.Location = New System.Drawing.Point(755, 17)
        Me.comboboxgmaccount.Name = "comboboxgmaccount"
        Me.comboboxgmaccount.Size = New System.Drawing.Size(19, 21)
        Me.comboboxgmaccount.TabIndex = 2
        Me.comboboxgmaccount.Visible = False
        '
        'databasemain
        '
        Me.databasemain.AllowUserToAddRows = False
        Me.databasemain.AllowUserToDeleteRows = False
        Me.databasemain.AllowUserToResizeColumns = False
        Me.databasemain.AllowUserToResizeRows = False
        Me.databasemain.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.databasemain.BackgroundColor = System.Drawing.SystemColors.Window
        Me.databasemain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.databasemain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.databasemain.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.databasemain.Location = New System.Drawing.Point(12, 47)
        Me.databasemain.MultiSelect = False
        Me.databasemain.Name = "databasemain"
        Me.databasemain.ReadOnly = True
        Me.databasemain.RowHeadersVisible = False
        Me.databasemain.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.databasemain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.databasemain.Size = New System.Drawing.Size(1023, 565)
        Me.databasemain.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radioviewkick)
        Me.GroupBox1.Controls.Add(Me.radioviewbanunban)
        Me.GroupBox1.Controls.Add(Me.radioviewenchants)
        Me.GroupBox1.Controls.Add(Me.radioviewgiveskills)
        Me.GroupBox1.Controls.Add(Me.radioviewclasschange)
        Me.GroupBox1.Controls.Add(Me.radioviewlvlups)
        Me.GroupBox1.Controls.Add(Me.radioviewtrades)
        Me.GroupBox1.Controls.Add(Me.radioviewall)
        Me.GroupBox1.Location = New System.Drawing.Point(197, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(552, 40)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose Action"
        '
        'radioviewkick
        '
        Me.radioviewkick.AutoSize = True
        Me.radioviewkick.Location = New System.Drawing.Point(503, 17)
        Me.radioviewkick.Name = "radioviewkick"
        Me.radioviewkick.Size = New System.Drawing.Size(46, 17)
        Me.radioviewkick.TabIndex = 9
        Me.radioviewkick.TabStop = True
        Me.radioviewkick.Text = "Kick"
        Me.radioviewkick.UseVisualStyleBackColor = True
        '
        'radioviewbanunban
        '
        Me.radioviewbanunban.AutoSize = True
        Me.radioviewbanunban.Location = New System.Drawing.Point(416, 17)
        Me.radioviewbanunban.Name = "radioviewbanunban"
        Me.radioviewbanunban.Size = New System.Drawing.Size(81, 17)
        Me.radioviewbanunban.TabIndex = 8
        Me.radioviewbanunban.TabStop = True
        Me.radioviewbanunban.Text = "Ban/Unban"
        Me.radioviewbanunban.UseVisualStyleBackColor = True
        '
        'radioviewenchants
        '
        Me.radioviewenchants.AutoSize = True
        Me.radioviewenchants.Location = New System.Drawing.Point(340, 17)
        Me.radioviewenchants.Name = "radioviewenchants"
        Me.radioviewenchants.Size = New System.Drawing.Size(70, 17)
        Me.radioviewenchants.TabIndex = 6
        Me.radioviewenchants.TabStop = True
        Me.radioviewenchants.Text = "Enchants"
        Me.radioviewenchants.UseVisualStyleBackColor = True
        '
        'radioviewgiveskills
        '
        Me.radioviewgiveskills.AutoSize = True
        Me.radioviewgiveskills.Location = New System.Drawing.Point(265, 17)
        Me.radioviewgiveskills.Name = "radioviewgiveskills"
        Me.radioviewgiveskills.Size = New System.Drawing.Size(69, 17)
        Me.radioviewgiveskills.TabIndex = 5
        Me.radioviewgiveskills.TabStop = True
        Me.radioviewgiveskills.Text = "Give Skill"
        Me.radioviewgiveskills.UseVisualStyleBackColor = True
        '
        'radioviewclasschange
        '
        Me.radioviewclasschange.AutoSize = True
        Me.radioviewclasschange.Location = New System.Drawing.Point(169, 17)
        Me.radioviewclasschange.Name = "radioviewclasschange"
        Me.radioviewclasschange.Size = New System.Drawing.Size(90, 17)
        Me.radioviewclasschange.TabIndex = 4
        Me.radioviewclasschange.TabStop = True
        Me.radioviewclasschange.Text = "Class Change"
        Me.radioviewclasschange.UseVisualStyleBackColor = True
        '
        'radioviewlvlups
        '
        Me.radioviewlvlups.AutoSize = True
        Me.radioviewlvlups.Location = New System.Drawing.Point(107, 17)
        Me.radioviewlvlups.Name = "radioviewlvlups"
        Me.radioviewlvlups.Size = New System.Drawing.Size(56, 17)
        Me.radioviewlvlups.TabIndex = 3
        Me.radioviewlvlups.TabStop = True
        Me.radioviewlvlups.Text = "Lvl Up"
        Me.radioviewlvlups.UseVisualStyleBackColor = True
        '
        'radioviewtrades
        '
        Me.radioviewtrades.AutoSize = True
        Me.radioviewtrades.Location = New System.Drawing.Point(48, 17)
        Me.radioviewtrades.Name = "radioviewtrades"
        Me.radioviewtrades.Size = New System.Drawing.Size(53, 17)
        Me.radioviewtrades.TabIndex = 1
        Me.radioviewtrades.Text = "Trade"
        Me.radioviewtrades.UseVisualStyleBackColor = True
        '
        'radioviewall
        '
        Me.radioviewall.AutoSize = True
        Me.radioviewall.Checked = True
        Me.radioviewall.Location = New System.Drawing.Point(6, 17)
        Me.radioviewall.Name = "radioviewall"
        Me.radioviewall.Size = New System.Drawing.Size(36, 17)
        Me.radioviewall.TabIndex = 0
        Me.radioviewall.TabStop = True
        Me.radioviewall.Text = "All"
        Me.radioviewall.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.comboboxgmname)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(179, 40)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Choose GM Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(790, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Made by J. Doe"
        '
        'DatabaseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1047, 624)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.databasemain)
        Me.Controls.Add(Me.comboboxgmaccount)
        Me.Controls.Add(Me.ButtonViewGMLog)
        Me.ForeColor = System.Drawing.SystemColors.Desktop
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DatabaseForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GM Log Viewer"
        CType(Me.databasemain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonViewGMLog As System.Windows.Forms.Button
    Friend WithEvents comboboxgmname As System.Windows.Forms.ComboBox
    Friend WithEvents comboboxgmaccount As System.Windows.Forms.ComboBox
    Friend WithEvents databasemain As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radioviewtrades As System.Windows.Forms.RadioButton
    Friend WithEvents radioviewall As System.Windows.Forms.RadioButton
    Friend WithEvents radioviewlvlups As System.Windows.Forms.RadioButton
    Friend WithEvents radioviewclasschange As System.Windows.Forms.RadioButton
    Friend WithEvents radioviewgiveskills As System.Windows.Forms.RadioButton
    Friend WithEvents radioviewenchants As System.Windows.Forms.RadioButton
    Friend WithEvents radioviewbanunban As System.Windows.Forms.RadioButton
    Friend WithEvents radioviewkick As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
