<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_edit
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RDB_farsi = New System.Windows.Forms.RadioButton
        Me.RDB_english = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btn_new = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_save = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Numeric_barom = New System.Windows.Forms.NumericUpDown
        Me.Numeric_line = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Txt_matn = New Azemoon_drarotor.txt
        Me.Label8 = New System.Windows.Forms.Label
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.GradeComboBox = New System.Windows.Forms.ToolStripComboBox
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Numeric_barom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_line, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.RDB_farsi)
        Me.Panel2.Controls.Add(Me.RDB_english)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Numeric_barom)
        Me.Panel2.Controls.Add(Me.Numeric_line)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Txt_matn)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(12, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(620, 133)
        Me.Panel2.TabIndex = 3
        '
        'RDB_farsi
        '
        Me.RDB_farsi.AutoSize = True
        Me.RDB_farsi.Checked = True
        Me.RDB_farsi.Location = New System.Drawing.Point(74, 66)
        Me.RDB_farsi.Name = "RDB_farsi"
        Me.RDB_farsi.Size = New System.Drawing.Size(62, 18)
        Me.RDB_farsi.TabIndex = 22
        Me.RDB_farsi.TabStop = True
        Me.RDB_farsi.Text = "فارسی"
        Me.RDB_farsi.UseVisualStyleBackColor = True
        '
        'RDB_english
        '
        Me.RDB_english.AutoSize = True
        Me.RDB_english.Location = New System.Drawing.Point(6, 66)
        Me.RDB_english.Name = "RDB_english"
        Me.RDB_english.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RDB_english.Size = New System.Drawing.Size(62, 18)
        Me.RDB_english.TabIndex = 21
        Me.RDB_english.Text = "English"
        Me.RDB_english.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Location = New System.Drawing.Point(0, 94)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(618, 37)
        Me.Panel3.TabIndex = 20
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources._32_hh_Layer_1_over
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_new, Me.ToolStripSeparator1, Me.btn_save, Me.ToolStripSeparator8, Me.ToolStripLabel1, Me.GradeComboBox})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(616, 35)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btn_new
        '
        Me.btn_new.Image = My.Resources.Resources._1355133290_view_refresh
        Me.btn_new.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_new.Name = "btn_new"
        Me.btn_new.Size = New System.Drawing.Size(90, 32)
        Me.btn_new.Text = "بازگشت Esc"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 35)
        '
        'btn_save
        '
        Me.btn_save.Image = My.Resources.Resources._1355133820_stock_save
        Me.btn_save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(73, 32)
        Me.btn_save.Text = "ذخیره F2"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 35)
        '
        'Numeric_barom
        '
        Me.Numeric_barom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Numeric_barom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Numeric_barom.DecimalPlaces = 2
        Me.Numeric_barom.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Numeric_barom.Location = New System.Drawing.Point(273, 63)
        Me.Numeric_barom.Name = "Numeric_barom"
        Me.Numeric_barom.ReadOnly = True
        Me.Numeric_barom.Size = New System.Drawing.Size(90, 22)
        Me.Numeric_barom.TabIndex = 19
        Me.Numeric_barom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Numeric_line
        '
        Me.Numeric_line.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Numeric_line.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Numeric_line.Location = New System.Drawing.Point(405, 63)
        Me.Numeric_line.Name = "Numeric_line"
        Me.Numeric_line.ReadOnly = True
        Me.Numeric_line.Size = New System.Drawing.Size(76, 22)
        Me.Numeric_line.TabIndex = 18
        Me.Numeric_line.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(369, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 14)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "بارم:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(487, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 14)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "تعداد خط فاصله خالی:"
        '
        'Txt_matn
        '
        Me.Txt_matn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_matn.BackColor = System.Drawing.Color.White
        Me.Txt_matn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_matn.DigitGrouping = False
        Me.Txt_matn.FocusColor = System.Drawing.Color.White
        Me.Txt_matn.JustNum = False
        Me.Txt_matn.Location = New System.Drawing.Point(6, 4)
        Me.Txt_matn.Multiline = True
        Me.Txt_matn.Name = "Txt_matn"
        Me.Txt_matn.NormalColor = System.Drawing.Color.White
        Me.Txt_matn.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_matn.Size = New System.Drawing.Size(475, 54)
        Me.Txt_matn.TabIndex = 1
        Me.Txt_matn.TabKey = False
        Me.Txt_matn.TypeColor = System.Drawing.Color.White
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(487, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 14)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "متن سوال:"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(71, 32)
        Me.ToolStripLabel1.Text = "سطح سوال:"
        '
        'GradeComboBox
        '
        Me.GradeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GradeComboBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradeComboBox.Items.AddRange(New Object() {"سخت", "متوسط", "آسان"})
        Me.GradeComboBox.Name = "GradeComboBox"
        Me.GradeComboBox.Size = New System.Drawing.Size(121, 35)
        '
        'frm_edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 159)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_edit"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "عوض کردن صورت مسئله!!"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Numeric_barom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_line, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RDB_farsi As System.Windows.Forms.RadioButton
    Friend WithEvents RDB_english As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btn_new As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_save As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Numeric_barom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Numeric_line As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_matn As Azemoon_drarotor.txt
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GradeComboBox As System.Windows.Forms.ToolStripComboBox
End Class
