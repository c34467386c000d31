<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_auto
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
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GoroohBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Azemoon_drarotor.DataSet1()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GoroohTableAdapter = New Azemoon_drarotor.DataSet1TableAdapters.goroohTableAdapter()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NDD_easy = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NDD_normal = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NDD_hard = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt1 = New Azemoon_drarotor.txt()
        Me.RDB_dasti = New System.Windows.Forms.RadioButton()
        Me.RDB_random = New System.Windows.Forms.RadioButton()
        Me.btn_start = New System.Windows.Forms.Button()
        Me.btn_return = New System.Windows.Forms.Button()
        Me.SoalTableAdapter1 = New Azemoon_drarotor.DataSet1TableAdapters.soalTableAdapter()
        Me.lbl_hard = New System.Windows.Forms.Label()
        Me.lbl_normal = New System.Windows.Forms.Label()
        Me.lbl_easy = New System.Windows.Forms.Label()
        Me.lbl_coll = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GoroohBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NDD_easy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDD_normal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDD_hard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(307, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "گروه درسی"
        '
        'ComboBox1
        '
        Me.ComboBox1.DataSource = Me.GoroohBindingSource
        Me.ComboBox1.DisplayMember = "gname"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 25)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(209, 22)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.ValueMember = "ID"
        '
        'GoroohBindingSource
        '
        Me.GoroohBindingSource.DataMember = "gorooh"
        Me.GoroohBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(221, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "انتخاب از گروه:"
        '
        'GoroohTableAdapter
        '
        Me.GoroohTableAdapter.ClearBeforeFill = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_easy)
        Me.GroupBox2.Controls.Add(Me.lbl_normal)
        Me.GroupBox2.Controls.Add(Me.lbl_hard)
        Me.GroupBox2.Controls.Add(Me.NDD_easy)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.NDD_normal)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.NDD_hard)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 133)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(307, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "سطح بندی"
        '
        'NDD_easy
        '
        Me.NDD_easy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NDD_easy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NDD_easy.Location = New System.Drawing.Point(99, 70)
        Me.NDD_easy.Name = "NDD_easy"
        Me.NDD_easy.ReadOnly = True
        Me.NDD_easy.Size = New System.Drawing.Size(76, 22)
        Me.NDD_easy.TabIndex = 24
        Me.NDD_easy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(181, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 14)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "تعداد سوالات آسان :"
        '
        'NDD_normal
        '
        Me.NDD_normal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NDD_normal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NDD_normal.Location = New System.Drawing.Point(99, 42)
        Me.NDD_normal.Name = "NDD_normal"
        Me.NDD_normal.ReadOnly = True
        Me.NDD_normal.Size = New System.Drawing.Size(76, 22)
        Me.NDD_normal.TabIndex = 22
        Me.NDD_normal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(181, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 14)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "تعداد سوالات متوسط :"
        '
        'NDD_hard
        '
        Me.NDD_hard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NDD_hard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NDD_hard.Location = New System.Drawing.Point(99, 14)
        Me.NDD_hard.Name = "NDD_hard"
        Me.NDD_hard.ReadOnly = True
        Me.NDD_hard.Size = New System.Drawing.Size(76, 22)
        Me.NDD_hard.TabIndex = 20
        Me.NDD_hard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(181, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 14)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "تعداد سوالات سخت :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(193, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 14)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "تعداد سوالات:"
        '
        'Txt1
        '
        Me.Txt1.BackColor = System.Drawing.Color.White
        Me.Txt1.DigitGrouping = False
        Me.Txt1.Enabled = False
        Me.Txt1.FocusColor = System.Drawing.Color.White
        Me.Txt1.JustNum = True
        Me.Txt1.Location = New System.Drawing.Point(111, 106)
        Me.Txt1.Name = "Txt1"
        Me.Txt1.NormalColor = System.Drawing.Color.White
        Me.Txt1.Size = New System.Drawing.Size(76, 22)
        Me.Txt1.TabIndex = 26
        Me.Txt1.TabKey = False
        Me.Txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt1.TypeColor = System.Drawing.Color.White
        '
        'RDB_dasti
        '
        Me.RDB_dasti.AutoSize = True
        Me.RDB_dasti.Checked = True
        Me.RDB_dasti.Location = New System.Drawing.Point(224, 78)
        Me.RDB_dasti.Name = "RDB_dasti"
        Me.RDB_dasti.Size = New System.Drawing.Size(95, 18)
        Me.RDB_dasti.TabIndex = 27
        Me.RDB_dasti.TabStop = True
        Me.RDB_dasti.Text = "انتخاب دستی"
        Me.RDB_dasti.UseVisualStyleBackColor = True
        '
        'RDB_random
        '
        Me.RDB_random.AutoSize = True
        Me.RDB_random.Location = New System.Drawing.Point(63, 78)
        Me.RDB_random.Name = "RDB_random"
        Me.RDB_random.Size = New System.Drawing.Size(100, 18)
        Me.RDB_random.TabIndex = 28
        Me.RDB_random.Text = "انتخاب تصادفی"
        Me.RDB_random.UseVisualStyleBackColor = True
        '
        'btn_start
        '
        Me.btn_start.Location = New System.Drawing.Point(12, 239)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(107, 30)
        Me.btn_start.TabIndex = 29
        Me.btn_start.Text = "شروع"
        Me.btn_start.UseVisualStyleBackColor = True
        '
        'btn_return
        '
        Me.btn_return.Location = New System.Drawing.Point(125, 239)
        Me.btn_return.Name = "btn_return"
        Me.btn_return.Size = New System.Drawing.Size(107, 30)
        Me.btn_return.TabIndex = 30
        Me.btn_return.Text = "بازگشت"
        Me.btn_return.UseVisualStyleBackColor = True
        '
        'SoalTableAdapter1
        '
        Me.SoalTableAdapter1.ClearBeforeFill = True
        '
        'lbl_hard
        '
        Me.lbl_hard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_hard.ForeColor = System.Drawing.Color.Red
        Me.lbl_hard.Location = New System.Drawing.Point(51, 14)
        Me.lbl_hard.Name = "lbl_hard"
        Me.lbl_hard.Size = New System.Drawing.Size(39, 22)
        Me.lbl_hard.TabIndex = 25
        Me.lbl_hard.Text = "0"
        Me.lbl_hard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_normal
        '
        Me.lbl_normal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_normal.ForeColor = System.Drawing.Color.Red
        Me.lbl_normal.Location = New System.Drawing.Point(51, 42)
        Me.lbl_normal.Name = "lbl_normal"
        Me.lbl_normal.Size = New System.Drawing.Size(39, 22)
        Me.lbl_normal.TabIndex = 26
        Me.lbl_normal.Text = "0"
        Me.lbl_normal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_easy
        '
        Me.lbl_easy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_easy.ForeColor = System.Drawing.Color.Red
        Me.lbl_easy.Location = New System.Drawing.Point(51, 68)
        Me.lbl_easy.Name = "lbl_easy"
        Me.lbl_easy.Size = New System.Drawing.Size(39, 22)
        Me.lbl_easy.TabIndex = 27
        Me.lbl_easy.Text = "0"
        Me.lbl_easy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_coll
        '
        Me.lbl_coll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_coll.ForeColor = System.Drawing.Color.Red
        Me.lbl_coll.Location = New System.Drawing.Point(63, 106)
        Me.lbl_coll.Name = "lbl_coll"
        Me.lbl_coll.Size = New System.Drawing.Size(39, 22)
        Me.lbl_coll.TabIndex = 31
        Me.lbl_coll.Text = "0"
        Me.lbl_coll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_auto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 281)
        Me.Controls.Add(Me.lbl_coll)
        Me.Controls.Add(Me.btn_return)
        Me.Controls.Add(Me.btn_start)
        Me.Controls.Add(Me.RDB_random)
        Me.Controls.Add(Me.RDB_dasti)
        Me.Controls.Add(Me.Txt1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_auto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "طراحی اتوماتیک"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GoroohBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NDD_easy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDD_normal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDD_hard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataSet1 As Azemoon_drarotor.DataSet1
    Friend WithEvents GoroohBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GoroohTableAdapter As Azemoon_drarotor.DataSet1TableAdapters.goroohTableAdapter
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NDD_easy As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NDD_normal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NDD_hard As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt1 As Azemoon_drarotor.txt
    Friend WithEvents RDB_dasti As System.Windows.Forms.RadioButton
    Friend WithEvents RDB_random As System.Windows.Forms.RadioButton
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents btn_return As System.Windows.Forms.Button
    Friend WithEvents SoalTableAdapter1 As Azemoon_drarotor.DataSet1TableAdapters.soalTableAdapter
    Friend WithEvents lbl_easy As System.Windows.Forms.Label
    Friend WithEvents lbl_normal As System.Windows.Forms.Label
    Friend WithEvents lbl_hard As System.Windows.Forms.Label
    Friend WithEvents lbl_coll As System.Windows.Forms.Label
End Class
