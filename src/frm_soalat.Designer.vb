<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_soalat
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.ch_soal = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MatnDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BaromDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LineCountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SoalBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Azemoon_drarotor.DataSet1
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.txt_gid = New System.Windows.Forms.TextBox
        Me.GoroohBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.RDB_farsi = New System.Windows.Forms.RadioButton
        Me.RDB_english = New System.Windows.Forms.RadioButton
        Me.lbl_barom = New System.Windows.Forms.Label
        Me.lbl_fasele = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btn_new = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_edit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_del = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_print = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.lbl_ID = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.GoroohTableAdapter = New Azemoon_drarotor.DataSet1TableAdapters.goroohTableAdapter
        Me.Txt_matn = New Azemoon_drarotor.txt
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableAdapterManager = New Azemoon_drarotor.DataSet1TableAdapters.TableAdapterManager
        Me.lbl_grade = New System.Windows.Forms.Label
        Me.SoalTableAdapter = New Azemoon_drarotor.DataSet1TableAdapters.soalTableAdapter
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoalBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoroohBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ch_soal, Me.MatnDataGridViewTextBoxColumn, Me.BaromDataGridViewTextBoxColumn, Me.LineCountDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.SoalBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(12, 60)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(604, 284)
        Me.DataGridView2.TabIndex = 1
        '
        'ch_soal
        '
        Me.ch_soal.HeaderText = ""
        Me.ch_soal.Name = "ch_soal"
        Me.ch_soal.Width = 20
        '
        'MatnDataGridViewTextBoxColumn
        '
        Me.MatnDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MatnDataGridViewTextBoxColumn.DataPropertyName = "matn"
        Me.MatnDataGridViewTextBoxColumn.HeaderText = "سوال"
        Me.MatnDataGridViewTextBoxColumn.Name = "MatnDataGridViewTextBoxColumn"
        '
        'BaromDataGridViewTextBoxColumn
        '
        Me.BaromDataGridViewTextBoxColumn.DataPropertyName = "barom"
        Me.BaromDataGridViewTextBoxColumn.HeaderText = "بارم"
        Me.BaromDataGridViewTextBoxColumn.Name = "BaromDataGridViewTextBoxColumn"
        '
        'LineCountDataGridViewTextBoxColumn
        '
        Me.LineCountDataGridViewTextBoxColumn.DataPropertyName = "Line_Count"
        Me.LineCountDataGridViewTextBoxColumn.HeaderText = "فاصله"
        Me.LineCountDataGridViewTextBoxColumn.Name = "LineCountDataGridViewTextBoxColumn"
        '
        'SoalBindingSource
        '
        Me.SoalBindingSource.DataMember = "soal"
        Me.SoalBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(610, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(149, 22)
        Me.TextBox1.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(6, 21)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(598, 22)
        Me.TextBox2.TabIndex = 3
        '
        'txt_gid
        '
        Me.txt_gid.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GoroohBindingSource, "ID", True))
        Me.txt_gid.Location = New System.Drawing.Point(489, 188)
        Me.txt_gid.Name = "txt_gid"
        Me.txt_gid.ReadOnly = True
        Me.txt_gid.Size = New System.Drawing.Size(72, 22)
        Me.txt_gid.TabIndex = 4
        '
        'GoroohBindingSource
        '
        Me.GoroohBindingSource.DataMember = "gorooh"
        Me.GoroohBindingSource.DataSource = Me.DataSet1
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(489, 487)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 14)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "بارم:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(660, 487)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 14)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "تعداد خط فاصله خالی:"
        '
        'RDB_farsi
        '
        Me.RDB_farsi.AutoSize = True
        Me.RDB_farsi.Checked = True
        Me.RDB_farsi.Location = New System.Drawing.Point(296, 485)
        Me.RDB_farsi.Name = "RDB_farsi"
        Me.RDB_farsi.Size = New System.Drawing.Size(62, 18)
        Me.RDB_farsi.TabIndex = 26
        Me.RDB_farsi.TabStop = True
        Me.RDB_farsi.Text = "فارسی"
        Me.RDB_farsi.UseVisualStyleBackColor = True
        '
        'RDB_english
        '
        Me.RDB_english.AutoSize = True
        Me.RDB_english.Location = New System.Drawing.Point(228, 485)
        Me.RDB_english.Name = "RDB_english"
        Me.RDB_english.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RDB_english.Size = New System.Drawing.Size(62, 18)
        Me.RDB_english.TabIndex = 25
        Me.RDB_english.Text = "English"
        Me.RDB_english.UseVisualStyleBackColor = True
        '
        'lbl_barom
        '
        Me.lbl_barom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_barom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_barom.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SoalBindingSource, "barom", True))
        Me.lbl_barom.Location = New System.Drawing.Point(451, 486)
        Me.lbl_barom.Name = "lbl_barom"
        Me.lbl_barom.Size = New System.Drawing.Size(40, 20)
        Me.lbl_barom.TabIndex = 27
        Me.lbl_barom.Text = "0"
        '
        'lbl_fasele
        '
        Me.lbl_fasele.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_fasele.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_fasele.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SoalBindingSource, "Line_Count", True))
        Me.lbl_fasele.Location = New System.Drawing.Point(622, 486)
        Me.lbl_fasele.Name = "lbl_fasele"
        Me.lbl_fasele.Size = New System.Drawing.Size(40, 20)
        Me.lbl_fasele.TabIndex = 28
        Me.lbl_fasele.Text = "0"
        '
        'ListBox1
        '
        Me.ListBox1.DataSource = Me.GoroohBindingSource
        Me.ListBox1.DisplayMember = "gname"
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(622, 60)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(155, 284)
        Me.ListBox1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.ListBox1, "ویرایش گروه F5")
        Me.ListBox1.ValueMember = "ID"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(765, 50)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "جستجو"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Location = New System.Drawing.Point(12, 350)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(604, 37)
        Me.Panel3.TabIndex = 32
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources._32_hh_Layer_1_over
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_new, Me.ToolStripSeparator1, Me.btn_edit, Me.ToolStripSeparator7, Me.btn_del, Me.ToolStripSeparator3, Me.btn_print, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(602, 35)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btn_new
        '
        Me.btn_new.Image = My.Resources.Resources._1355133846_plus_16
        Me.btn_new.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_new.Name = "btn_new"
        Me.btn_new.Size = New System.Drawing.Size(109, 32)
        Me.btn_new.Text = " سوال جدید  F6"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 35)
        '
        'btn_edit
        '
        Me.btn_edit.Image = My.Resources.Resources._1355133331_gtk_edit
        Me.btn_edit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_edit.Name = "btn_edit"
        Me.btn_edit.Size = New System.Drawing.Size(79, 32)
        Me.btn_edit.Text = "ویرایش F3"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 35)
        '
        'btn_del
        '
        Me.btn_del.Image = My.Resources.Resources._1355133229_DeleteRed
        Me.btn_del.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(77, 32)
        Me.btn_del.Text = "حذف  Del"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 35)
        '
        'btn_print
        '
        Me.btn_print.Image = My.Resources.Resources.camera_test
        Me.btn_print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(138, 32)
        Me.btn_print.Text = "درج نشان شده ها F4"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 35)
        '
        'lbl_ID
        '
        Me.lbl_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SoalBindingSource, "ID", True))
        Me.lbl_ID.Location = New System.Drawing.Point(516, 105)
        Me.lbl_ID.Name = "lbl_ID"
        Me.lbl_ID.Size = New System.Drawing.Size(40, 20)
        Me.lbl_ID.TabIndex = 33
        Me.lbl_ID.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        Me.Panel1.Location = New System.Drawing.Point(622, 350)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(155, 37)
        Me.Panel1.TabIndex = 34
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackgroundImage = My.Resources.Resources._32_hh_Layer_1_over
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(153, 35)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources._1355133846_plus_16
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(32, 32)
        Me.ToolStripButton1.Text = "گروه جدید F2"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources._1355133331_gtk_edit
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(32, 32)
        Me.ToolStripButton2.ToolTipText = "ویرایش گروه F5"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.AutoSize = False
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources._1355133229_DeleteRed
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(32, 32)
        Me.ToolStripButton3.ToolTipText = "حذف گروه"
        '
        'GoroohTableAdapter
        '
        Me.GoroohTableAdapter.ClearBeforeFill = True
        '
        'Txt_matn
        '
        Me.Txt_matn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_matn.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_matn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_matn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SoalBindingSource, "matn", True))
        Me.Txt_matn.DigitGrouping = False
        Me.Txt_matn.FocusColor = System.Drawing.SystemColors.Control
        Me.Txt_matn.JustNum = False
        Me.Txt_matn.Location = New System.Drawing.Point(12, 398)
        Me.Txt_matn.Multiline = True
        Me.Txt_matn.Name = "Txt_matn"
        Me.Txt_matn.NormalColor = System.Drawing.SystemColors.Control
        Me.Txt_matn.ReadOnly = True
        Me.Txt_matn.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_matn.Size = New System.Drawing.Size(765, 79)
        Me.Txt_matn.TabIndex = 20
        Me.Txt_matn.TabKey = False
        Me.Txt_matn.TypeColor = System.Drawing.Color.White
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.azmooonTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.goroohTableAdapter = Me.GoroohTableAdapter
        Me.TableAdapterManager.list_azmoonTableAdapter = Nothing
        Me.TableAdapterManager.soalTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Azemoon_drarotor.DataSet1TableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'lbl_grade
        '
        Me.lbl_grade.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SoalBindingSource, "grade", True))
        Me.lbl_grade.Location = New System.Drawing.Point(286, 103)
        Me.lbl_grade.Name = "lbl_grade"
        Me.lbl_grade.Size = New System.Drawing.Size(100, 23)
        Me.lbl_grade.TabIndex = 35
        Me.lbl_grade.Text = "Label1"
        '
        'SoalTableAdapter
        '
        Me.SoalTableAdapter.ClearBeforeFill = True
        '
        'frm_soalat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 526)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.lbl_fasele)
        Me.Controls.Add(Me.lbl_barom)
        Me.Controls.Add(Me.RDB_farsi)
        Me.Controls.Add(Me.RDB_english)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Txt_matn)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.txt_gid)
        Me.Controls.Add(Me.lbl_ID)
        Me.Controls.Add(Me.lbl_grade)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_soalat"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "بانک سوالات"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoalBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoroohBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataSet1 As Azemoon_drarotor.DataSet1
    Friend WithEvents GoroohBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GoroohTableAdapter As Azemoon_drarotor.DataSet1TableAdapters.goroohTableAdapter
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gid As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_matn As Azemoon_drarotor.txt
    Friend WithEvents RDB_farsi As System.Windows.Forms.RadioButton
    Friend WithEvents RDB_english As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_barom As System.Windows.Forms.Label
    Friend WithEvents lbl_fasele As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btn_edit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_del As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_print As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lbl_ID As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_new As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableAdapterManager As Azemoon_drarotor.DataSet1TableAdapters.TableAdapterManager
    Friend WithEvents lbl_grade As System.Windows.Forms.Label
    Friend WithEvents SoalBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SoalTableAdapter As Azemoon_drarotor.DataSet1TableAdapters.soalTableAdapter
    Friend WithEvents ch_soal As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MatnDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BaromDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LineCountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
