<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_dars = New Azemoon_drarotor.txt()
        Me.List_azmoonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Azemoon_drarotor.DataSet1()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_paye = New Azemoon_drarotor.txt()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_reshte = New Azemoon_drarotor.txt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_time = New System.Windows.Forms.MaskedTextBox()
        Me.Txt_date = New System.Windows.Forms.MaskedTextBox()
        Me.Txt_dabir = New Azemoon_drarotor.txt()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_modat = New Azemoon_drarotor.txt()
        Me.GoroohBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_madrase = New Azemoon_drarotor.txt()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_edare = New Azemoon_drarotor.txt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_splash = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label_nomre = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label_tedad = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ID_rows = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MatnDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BaromDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.line_count = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AzmooonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RDB_farsi = New System.Windows.Forms.RadioButton()
        Me.RDB_english = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btn_new = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_edit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_del = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_print = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_convert = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_clear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_save = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_load = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_info = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmb_sarbarg = New System.Windows.Forms.ToolStripComboBox()
        Me.Numeric_barom = New System.Windows.Forms.NumericUpDown()
        Me.Numeric_line = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_matn = New Azemoon_drarotor.txt()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_line_count2 = New System.Windows.Forms.TextBox()
        Me.txt_barom_2 = New System.Windows.Forms.TextBox()
        Me.txt_matn_2 = New System.Windows.Forms.TextBox()
        Me.txt_id = New System.Windows.Forms.TextBox()
        Me.CheckBoxfarsi = New System.Windows.Forms.CheckBox()
        Me.StiReport_FA1 = New Stimulsoft.Report.StiReport()
        Me.StiReportDataSource1 = New Stimulsoft.Report.Design.StiReportDataSource("DataSet1", Me.DataSet1)
        Me.fil_save = New System.Windows.Forms.SaveFileDialog()
        Me.StiReport_EN1 = New Stimulsoft.Report.StiReport()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StiReport_FA2 = New Stimulsoft.Report.StiReport()
        Me.StiReport_EN2 = New Stimulsoft.Report.StiReport()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GoroohTableAdapter = New Azemoon_drarotor.DataSet1TableAdapters.goroohTableAdapter()
        Me.SoalTableAdapter1 = New Azemoon_drarotor.DataSet1TableAdapters.soalTableAdapter()
        Me.List_azmoonTableAdapter1 = New Azemoon_drarotor.DataSet1TableAdapters.list_azmoonTableAdapter()
        Me.AzmooonTableAdapter1 = New Azemoon_drarotor.DataSet1TableAdapters.azmooonTableAdapter()
        Me.AzmoonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.List_azmoonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoroohBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AzmooonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Numeric_barom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AzmoonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.txt_dars)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Txt_paye)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Txt_reshte)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Txt_time)
        Me.GroupBox1.Controls.Add(Me.Txt_date)
        Me.GroupBox1.Controls.Add(Me.Txt_dabir)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Txt_modat)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Txt_madrase)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Txt_edare)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(80, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(831, 109)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "مشخصات سربرگ"
        '
        'txt_dars
        '
        Me.txt_dars.BackColor = System.Drawing.Color.White
        Me.txt_dars.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "listen", True))
        Me.txt_dars.DigitGrouping = False
        Me.txt_dars.FocusColor = System.Drawing.Color.White
        Me.txt_dars.JustNum = False
        Me.txt_dars.Location = New System.Drawing.Point(6, 77)
        Me.txt_dars.Name = "txt_dars"
        Me.txt_dars.NormalColor = System.Drawing.Color.White
        Me.txt_dars.Size = New System.Drawing.Size(179, 22)
        Me.txt_dars.TabIndex = 18
        Me.txt_dars.TabKey = False
        Me.txt_dars.TypeColor = System.Drawing.Color.White
        '
        'List_azmoonBindingSource
        '
        Me.List_azmoonBindingSource.DataMember = "list_azmoon"
        Me.List_azmoonBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(760, 80)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(61, 14)
        Me.LinkLabel1.TabIndex = 17
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "آرم سربرگ"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(187, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 14)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "نام درس:"
        '
        'Txt_paye
        '
        Me.Txt_paye.BackColor = System.Drawing.Color.White
        Me.Txt_paye.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "paye", True))
        Me.Txt_paye.DigitGrouping = False
        Me.Txt_paye.FocusColor = System.Drawing.Color.White
        Me.Txt_paye.JustNum = False
        Me.Txt_paye.Location = New System.Drawing.Point(265, 77)
        Me.Txt_paye.Name = "Txt_paye"
        Me.Txt_paye.NormalColor = System.Drawing.Color.White
        Me.Txt_paye.Size = New System.Drawing.Size(123, 22)
        Me.Txt_paye.TabIndex = 5
        Me.Txt_paye.TabKey = True
        Me.Txt_paye.TypeColor = System.Drawing.Color.White
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(390, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 14)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "پایه:"
        '
        'Txt_reshte
        '
        Me.Txt_reshte.BackColor = System.Drawing.Color.White
        Me.Txt_reshte.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "unit", True))
        Me.Txt_reshte.DigitGrouping = False
        Me.Txt_reshte.FocusColor = System.Drawing.Color.White
        Me.Txt_reshte.JustNum = False
        Me.Txt_reshte.Location = New System.Drawing.Point(470, 77)
        Me.Txt_reshte.Name = "Txt_reshte"
        Me.Txt_reshte.NormalColor = System.Drawing.Color.White
        Me.Txt_reshte.Size = New System.Drawing.Size(207, 22)
        Me.Txt_reshte.TabIndex = 2
        Me.Txt_reshte.TabKey = True
        Me.Txt_reshte.TypeColor = System.Drawing.Color.White
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(679, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 14)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "رشته:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(34, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 14)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "(دقیقه)"
        '
        'Txt_time
        '
        Me.Txt_time.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Txt_time.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "time_exam", True))
        Me.Txt_time.Location = New System.Drawing.Point(265, 49)
        Me.Txt_time.Mask = "00:00"
        Me.Txt_time.Name = "Txt_time"
        Me.Txt_time.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.Txt_time.Size = New System.Drawing.Size(123, 22)
        Me.Txt_time.TabIndex = 4
        Me.Txt_time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_time.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Txt_date
        '
        Me.Txt_date.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Txt_date.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "date_exam", True))
        Me.Txt_date.Location = New System.Drawing.Point(265, 21)
        Me.Txt_date.Mask = "1300/00/00"
        Me.Txt_date.Name = "Txt_date"
        Me.Txt_date.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.Txt_date.Size = New System.Drawing.Size(123, 22)
        Me.Txt_date.TabIndex = 3
        Me.Txt_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_date.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Txt_dabir
        '
        Me.Txt_dabir.BackColor = System.Drawing.Color.White
        Me.Txt_dabir.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "teacher", True))
        Me.Txt_dabir.DigitGrouping = False
        Me.Txt_dabir.FocusColor = System.Drawing.Color.White
        Me.Txt_dabir.JustNum = False
        Me.Txt_dabir.Location = New System.Drawing.Point(6, 21)
        Me.Txt_dabir.Name = "Txt_dabir"
        Me.Txt_dabir.NormalColor = System.Drawing.Color.White
        Me.Txt_dabir.Size = New System.Drawing.Size(179, 22)
        Me.Txt_dabir.TabIndex = 6
        Me.Txt_dabir.TabKey = True
        Me.Txt_dabir.TypeColor = System.Drawing.Color.White
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(187, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 14)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "دبیر مربوطه:"
        '
        'Txt_modat
        '
        Me.Txt_modat.BackColor = System.Drawing.Color.White
        Me.Txt_modat.DigitGrouping = False
        Me.Txt_modat.FocusColor = System.Drawing.Color.White
        Me.Txt_modat.JustNum = True
        Me.Txt_modat.Location = New System.Drawing.Point(85, 49)
        Me.Txt_modat.Name = "Txt_modat"
        Me.Txt_modat.NormalColor = System.Drawing.Color.White
        Me.Txt_modat.Size = New System.Drawing.Size(100, 22)
        Me.Txt_modat.TabIndex = 7
        Me.Txt_modat.TabKey = True
        Me.Txt_modat.TypeColor = System.Drawing.Color.White
        '
        'GoroohBindingSource
        '
        Me.GoroohBindingSource.DataMember = "gorooh"
        Me.GoroohBindingSource.DataSource = Me.DataSet1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(191, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 14)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "مدت:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(394, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "ساعت:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(394, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "تاریخ امتحان:"
        '
        'Txt_madrase
        '
        Me.Txt_madrase.BackColor = System.Drawing.Color.White
        Me.Txt_madrase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "school", True))
        Me.Txt_madrase.DigitGrouping = False
        Me.Txt_madrase.FocusColor = System.Drawing.Color.White
        Me.Txt_madrase.JustNum = False
        Me.Txt_madrase.Location = New System.Drawing.Point(470, 49)
        Me.Txt_madrase.Name = "Txt_madrase"
        Me.Txt_madrase.NormalColor = System.Drawing.Color.White
        Me.Txt_madrase.Size = New System.Drawing.Size(207, 22)
        Me.Txt_madrase.TabIndex = 1
        Me.Txt_madrase.TabKey = True
        Me.Txt_madrase.TypeColor = System.Drawing.Color.White
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(679, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "نام مدرسه / آموزشگاه:"
        '
        'Txt_edare
        '
        Me.Txt_edare.BackColor = System.Drawing.Color.White
        Me.Txt_edare.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.List_azmoonBindingSource, "affice", True))
        Me.Txt_edare.DigitGrouping = False
        Me.Txt_edare.FocusColor = System.Drawing.Color.White
        Me.Txt_edare.JustNum = False
        Me.Txt_edare.Location = New System.Drawing.Point(470, 21)
        Me.Txt_edare.Name = "Txt_edare"
        Me.Txt_edare.NormalColor = System.Drawing.Color.White
        Me.Txt_edare.Size = New System.Drawing.Size(207, 22)
        Me.Txt_edare.TabIndex = 0
        Me.Txt_edare.TabKey = True
        Me.Txt_edare.TypeColor = System.Drawing.Color.White
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(679, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "نام آموزش و پرورش منطقه:"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Purple
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl_splash)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.txt_line_count2)
        Me.Panel1.Controls.Add(Me.txt_barom_2)
        Me.Panel1.Controls.Add(Me.txt_matn_2)
        Me.Panel1.Controls.Add(Me.txt_id)
        Me.Panel1.Controls.Add(Me.CheckBoxfarsi)
        Me.Panel1.Location = New System.Drawing.Point(12, 127)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(966, 387)
        Me.Panel1.TabIndex = 1
        '
        'lbl_splash
        '
        Me.lbl_splash.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_splash.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_splash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_splash.Font = New System.Drawing.Font("B Nazanin", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_splash.Location = New System.Drawing.Point(331, 135)
        Me.lbl_splash.Name = "lbl_splash"
        Me.lbl_splash.Size = New System.Drawing.Size(277, 60)
        Me.lbl_splash.TabIndex = 25
        Me.lbl_splash.Text = "تقدیم به معلمان سرزمینم"
        Me.lbl_splash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label_nomre)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label_tedad)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Location = New System.Drawing.Point(3, 351)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(959, 31)
        Me.Panel4.TabIndex = 4
        '
        'Label_nomre
        '
        Me.Label_nomre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_nomre.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label_nomre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label_nomre.Location = New System.Drawing.Point(456, 0)
        Me.Label_nomre.Name = "Label_nomre"
        Me.Label_nomre.Size = New System.Drawing.Size(90, 29)
        Me.Label_nomre.TabIndex = 24
        Me.Label_nomre.Text = "0"
        Me.Label_nomre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(547, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 29)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "جمع بارم:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_tedad
        '
        Me.Label_tedad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_tedad.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label_tedad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label_tedad.Location = New System.Drawing.Point(772, 0)
        Me.Label_tedad.Name = "Label_tedad"
        Me.Label_tedad.Size = New System.Drawing.Size(90, 29)
        Me.Label_tedad.TabIndex = 22
        Me.Label_tedad.Text = "0"
        Me.Label_tedad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(863, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 29)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "تعداد سوالات:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID_rows, Me.MatnDataGridViewTextBoxColumn, Me.BaromDataGridViewTextBoxColumn, Me.line_count})
        Me.DataGridView1.DataSource = Me.AzmooonBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(3, 137)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(959, 211)
        Me.DataGridView1.TabIndex = 3
        '
        'ID_rows
        '
        Me.ID_rows.HeaderText = "ردیف"
        Me.ID_rows.Name = "ID_rows"
        Me.ID_rows.ReadOnly = True
        Me.ID_rows.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ID_rows.Width = 50
        '
        'MatnDataGridViewTextBoxColumn
        '
        Me.MatnDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MatnDataGridViewTextBoxColumn.DataPropertyName = "matn"
        Me.MatnDataGridViewTextBoxColumn.HeaderText = "متن سوال"
        Me.MatnDataGridViewTextBoxColumn.Name = "MatnDataGridViewTextBoxColumn"
        Me.MatnDataGridViewTextBoxColumn.ReadOnly = True
        Me.MatnDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BaromDataGridViewTextBoxColumn
        '
        Me.BaromDataGridViewTextBoxColumn.DataPropertyName = "barom"
        Me.BaromDataGridViewTextBoxColumn.HeaderText = "بارم"
        Me.BaromDataGridViewTextBoxColumn.Name = "BaromDataGridViewTextBoxColumn"
        Me.BaromDataGridViewTextBoxColumn.ReadOnly = True
        Me.BaromDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BaromDataGridViewTextBoxColumn.Width = 50
        '
        'line_count
        '
        Me.line_count.DataPropertyName = "line_count"
        Me.line_count.HeaderText = "فضا"
        Me.line_count.Name = "line_count"
        Me.line_count.ReadOnly = True
        Me.line_count.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.line_count.Width = 50
        '
        'AzmooonBindingSource
        '
        Me.AzmooonBindingSource.DataMember = "azmooon"
        Me.AzmooonBindingSource.DataSource = Me.DataSet1
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.RDB_farsi)
        Me.Panel2.Controls.Add(Me.RDB_english)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Numeric_barom)
        Me.Panel2.Controls.Add(Me.Numeric_line)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Txt_matn)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(959, 133)
        Me.Panel2.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(154, 64)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 23)
        Me.Button4.TabIndex = 26
        Me.Button4.Text = "مدیریت پایگاه داده"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(280, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 23)
        Me.Button3.TabIndex = 25
        Me.Button3.Text = "طراحی اتوماتیک"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(406, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 23)
        Me.Button2.TabIndex = 24
        Me.Button2.Text = "انتحاب از بانک F3"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(532, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 23)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "افزودن به بانک F2"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.Panel3.Size = New System.Drawing.Size(957, 37)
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_new, Me.ToolStripSeparator1, Me.btn_edit, Me.ToolStripSeparator7, Me.btn_del, Me.ToolStripSeparator3, Me.btn_print, Me.ToolStripSeparator2, Me.btn_convert, Me.ToolStripSeparator4, Me.btn_clear, Me.ToolStripSeparator5, Me.btn_save, Me.ToolStripSeparator8, Me.btn_load, Me.ToolStripSeparator9, Me.btn_info, Me.ToolStripSeparator6, Me.cmb_sarbarg})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(955, 35)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btn_new
        '
        Me.btn_new.Image = My.Resources.Resources._1355133846_plus_16
        Me.btn_new.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_new.Name = "btn_new"
        Me.btn_new.Size = New System.Drawing.Size(59, 32)
        Me.btn_new.Text = "افزودن"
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
        Me.btn_edit.Size = New System.Drawing.Size(62, 32)
        Me.btn_edit.Text = "ویرایش"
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
        Me.btn_del.Size = New System.Drawing.Size(52, 32)
        Me.btn_del.Text = "حذف"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 35)
        '
        'btn_print
        '
        Me.btn_print.Image = My.Resources.Resources._1355132904_print_printer
        Me.btn_print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(49, 32)
        Me.btn_print.Text = "چاپ"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 35)
        '
        'btn_convert
        '
        Me.btn_convert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.btn_convert.Image = My.Resources.Resources._1377953373_gtk_convert
        Me.btn_convert.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btn_convert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_convert.Name = "btn_convert"
        Me.btn_convert.Size = New System.Drawing.Size(88, 32)
        Me.btn_convert.Text = "تبدیل به .."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources._1377945007_pdf
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem2.Text = "PDF"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.Resources._1377953348_page_white_word
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem3.Text = "Word"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 35)
        '
        'btn_clear
        '
        Me.btn_clear.Image = My.Resources.Resources._1329916247_edit1
        Me.btn_clear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(110, 32)
        Me.btn_clear.Text = "ایجاد آزمون جدید"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 35)
        '
        'btn_save
        '
        Me.btn_save.Image = My.Resources.Resources._1355133820_stock_save
        Me.btn_save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(56, 32)
        Me.btn_save.Text = "ذخیره"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 35)
        '
        'btn_load
        '
        Me.btn_load.Image = My.Resources.Resources._1355133290_view_refresh
        Me.btn_load.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_load.Name = "btn_load"
        Me.btn_load.Size = New System.Drawing.Size(68, 32)
        Me.btn_load.Text = "بارگذاری"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 35)
        '
        'btn_info
        '
        Me.btn_info.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripSeparator10, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.btn_info.Image = My.Resources.Resources.system
        Me.btn_info.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_info.Name = "btn_info"
        Me.btn_info.Size = New System.Drawing.Size(72, 32)
        Me.btn_info.Text = "امکانات"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.database_active
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem6.Text = "حفاظت از اطلاعات"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem7.Text = "پشتیبانگیری"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem8.Text = "بازیابی"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(164, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = My.Resources.Resources.online
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem9.Text = "پایگاههای آنلاین"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources.m5
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem10.Text = "بروزرسانی"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.gnome_dialog_question
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem4.Text = "آموزش"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.info_blue
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem5.Text = "درباره..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 35)
        '
        'cmb_sarbarg
        '
        Me.cmb_sarbarg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_sarbarg.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cmb_sarbarg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_sarbarg.Items.AddRange(New Object() {"سربرگ 1", "سربرگ 2"})
        Me.cmb_sarbarg.Name = "cmb_sarbarg"
        Me.cmb_sarbarg.Size = New System.Drawing.Size(121, 35)
        '
        'Numeric_barom
        '
        Me.Numeric_barom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Numeric_barom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Numeric_barom.DecimalPlaces = 2
        Me.Numeric_barom.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Numeric_barom.Location = New System.Drawing.Point(659, 63)
        Me.Numeric_barom.Name = "Numeric_barom"
        Me.Numeric_barom.ReadOnly = True
        Me.Numeric_barom.Size = New System.Drawing.Size(74, 22)
        Me.Numeric_barom.TabIndex = 19
        Me.Numeric_barom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Numeric_line
        '
        Me.Numeric_line.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Numeric_line.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Numeric_line.Location = New System.Drawing.Point(772, 63)
        Me.Numeric_line.Name = "Numeric_line"
        Me.Numeric_line.ReadOnly = True
        Me.Numeric_line.Size = New System.Drawing.Size(48, 22)
        Me.Numeric_line.TabIndex = 18
        Me.Numeric_line.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(739, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 14)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "بارم:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(826, 67)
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
        Me.Txt_matn.Size = New System.Drawing.Size(814, 54)
        Me.Txt_matn.TabIndex = 1
        Me.Txt_matn.TabKey = False
        Me.Txt_matn.TypeColor = System.Drawing.Color.White
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(826, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 14)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "متن سوال:"
        '
        'txt_line_count2
        '
        Me.txt_line_count2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AzmooonBindingSource, "line_count", True))
        Me.txt_line_count2.Location = New System.Drawing.Point(373, 196)
        Me.txt_line_count2.Name = "txt_line_count2"
        Me.txt_line_count2.ReadOnly = True
        Me.txt_line_count2.Size = New System.Drawing.Size(61, 22)
        Me.txt_line_count2.TabIndex = 8
        '
        'txt_barom_2
        '
        Me.txt_barom_2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AzmooonBindingSource, "barom", True))
        Me.txt_barom_2.Location = New System.Drawing.Point(439, 196)
        Me.txt_barom_2.Name = "txt_barom_2"
        Me.txt_barom_2.ReadOnly = True
        Me.txt_barom_2.Size = New System.Drawing.Size(61, 22)
        Me.txt_barom_2.TabIndex = 7
        '
        'txt_matn_2
        '
        Me.txt_matn_2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AzmooonBindingSource, "matn", True))
        Me.txt_matn_2.Location = New System.Drawing.Point(505, 196)
        Me.txt_matn_2.Name = "txt_matn_2"
        Me.txt_matn_2.ReadOnly = True
        Me.txt_matn_2.Size = New System.Drawing.Size(61, 22)
        Me.txt_matn_2.TabIndex = 6
        '
        'txt_id
        '
        Me.txt_id.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AzmooonBindingSource, "ID", True))
        Me.txt_id.Location = New System.Drawing.Point(572, 196)
        Me.txt_id.Name = "txt_id"
        Me.txt_id.ReadOnly = True
        Me.txt_id.Size = New System.Drawing.Size(61, 22)
        Me.txt_id.TabIndex = 5
        '
        'CheckBoxfarsi
        '
        Me.CheckBoxfarsi.AutoSize = True
        Me.CheckBoxfarsi.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.List_azmoonBindingSource, "language", True))
        Me.CheckBoxfarsi.Location = New System.Drawing.Point(93, 170)
        Me.CheckBoxfarsi.Name = "CheckBoxfarsi"
        Me.CheckBoxfarsi.Size = New System.Drawing.Size(86, 18)
        Me.CheckBoxfarsi.TabIndex = 26
        Me.CheckBoxfarsi.Text = "CheckBox2"
        Me.CheckBoxfarsi.UseVisualStyleBackColor = True
        '
        'StiReport_FA1
        '
        Me.StiReport_FA1.EngineVersion = Stimulsoft.Report.Engine.StiEngineVersion.EngineV2
        Me.StiReport_FA1.ReferencedAssemblies = New String() {"System.Dll", "System.Drawing.Dll", "System.Windows.Forms.Dll", "System.Data.Dll", "System.Xml.Dll", "Stimulsoft.Controls.Dll", "Stimulsoft.Base.Dll", "Stimulsoft.Report.Dll"}
        Me.StiReport_FA1.ReportAlias = "Report"
        Me.StiReport_FA1.ReportDataSources.Add(Me.StiReportDataSource1)
        Me.StiReport_FA1.ReportGuid = "62331dfda1aa4cef9cb74bc7879e6ec1"
        Me.StiReport_FA1.ReportName = "Report"
        Me.StiReport_FA1.ReportSource = resources.GetString("StiReport_FA1.ReportSource")
        Me.StiReport_FA1.ReportUnit = Stimulsoft.Report.StiReportUnitType.Millimeters
        Me.StiReport_FA1.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
        Me.StiReport_FA1.UseProgressInThread = False
        '
        'StiReportDataSource1
        '
        Me.StiReportDataSource1.Item = Me.DataSet1
        Me.StiReportDataSource1.Name = "DataSet1"
        '
        'StiReport_EN1
        '
        Me.StiReport_EN1.EngineVersion = Stimulsoft.Report.Engine.StiEngineVersion.EngineV2
        Me.StiReport_EN1.ReferencedAssemblies = New String() {"System.Dll", "System.Drawing.Dll", "System.Windows.Forms.Dll", "System.Data.Dll", "System.Xml.Dll", "Stimulsoft.Controls.Dll", "Stimulsoft.Base.Dll", "Stimulsoft.Report.Dll"}
        Me.StiReport_EN1.ReportAlias = "Report"
        Me.StiReport_EN1.ReportDataSources.Add(Me.StiReportDataSource1)
        Me.StiReport_EN1.ReportGuid = "7911861be86448828804c7cc4d0cd05b"
        Me.StiReport_EN1.ReportName = "Report"
        Me.StiReport_EN1.ReportSource = resources.GetString("StiReport_EN1.ReportSource")
        Me.StiReport_EN1.ReportUnit = Stimulsoft.Report.StiReportUnitType.Millimeters
        Me.StiReport_EN1.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.CSharp
        Me.StiReport_EN1.UseProgressInThread = False
        '
        'Timer1
        '
        '
        'StiReport_FA2
        '
        Me.StiReport_FA2.EngineVersion = Stimulsoft.Report.Engine.StiEngineVersion.EngineV2
        Me.StiReport_FA2.ReferencedAssemblies = New String() {"System.Dll", "System.Drawing.Dll", "System.Windows.Forms.Dll", "System.Data.Dll", "System.Xml.Dll", "Stimulsoft.Controls.Dll", "Stimulsoft.Base.Dll", "Stimulsoft.Report.Dll"}
        Me.StiReport_FA2.ReportAlias = "Report"
        Me.StiReport_FA2.ReportDataSources.Add(Me.StiReportDataSource1)
        Me.StiReport_FA2.ReportGuid = "631f8570f407485f96068a345ab8f782"
        Me.StiReport_FA2.ReportName = "Report"
        Me.StiReport_FA2.ReportSource = resources.GetString("StiReport_FA2.ReportSource")
        Me.StiReport_FA2.ReportUnit = Stimulsoft.Report.StiReportUnitType.Millimeters
        Me.StiReport_FA2.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.CSharp
        Me.StiReport_FA2.UseProgressInThread = False
        '
        'StiReport_EN2
        '
        Me.StiReport_EN2.EngineVersion = Stimulsoft.Report.Engine.StiEngineVersion.EngineV2
        Me.StiReport_EN2.ReferencedAssemblies = New String() {"System.Dll", "System.Drawing.Dll", "System.Windows.Forms.Dll", "System.Data.Dll", "System.Xml.Dll", "Stimulsoft.Controls.Dll", "Stimulsoft.Base.Dll", "Stimulsoft.Report.Dll"}
        Me.StiReport_EN2.ReportAlias = "Report"
        Me.StiReport_EN2.ReportDataSources.Add(Me.StiReportDataSource1)
        Me.StiReport_EN2.ReportGuid = "4bd3c10091c249688e80a4a8e0c77730"
        Me.StiReport_EN2.ReportName = "Report"
        Me.StiReport_EN2.ReportSource = resources.GetString("StiReport_EN2.ReportSource")
        Me.StiReport_EN2.ReportUnit = Stimulsoft.Report.StiReportUnitType.Millimeters
        Me.StiReport_EN2.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.CSharp
        Me.StiReport_EN2.UseProgressInThread = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 520)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(234, 18)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "محل ثبت نمرات در انتهای  برگه چاپ شود"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GoroohTableAdapter
        '
        Me.GoroohTableAdapter.ClearBeforeFill = True
        '
        'SoalTableAdapter1
        '
        Me.SoalTableAdapter1.ClearBeforeFill = True
        '
        'List_azmoonTableAdapter1
        '
        Me.List_azmoonTableAdapter1.ClearBeforeFill = True
        '
        'AzmooonTableAdapter1
        '
        Me.AzmooonTableAdapter1.ClearBeforeFill = True
        '
        'AzmoonBindingSource
        '
        Me.AzmoonBindingSource.DataMember = "azmoon"
        Me.AzmoonBindingSource.DataSource = Me.DataSet1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(991, 547)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "طراحی آزمونهای تشریحی شرکت نمونه"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.List_azmoonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoroohBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AzmooonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Numeric_barom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Numeric_line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AzmoonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_time As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txt_date As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txt_dabir As Azemoon_drarotor.txt
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_modat As Azemoon_drarotor.txt
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_madrase As Azemoon_drarotor.txt
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_edare As Azemoon_drarotor.txt
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Numeric_barom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Numeric_line As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents AzmoonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As Azemoon_drarotor.DataSet1
    Friend WithEvents btn_new As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_print As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_paye As Azemoon_drarotor.txt
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_reshte As Azemoon_drarotor.txt
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents StiReportDataSource1 As Stimulsoft.Report.Design.StiReportDataSource
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_del As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LinecountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label_nomre As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label_tedad As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents fil_save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btn_clear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_convert As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_edit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txt_line_count2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_barom_2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_matn_2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_id As System.Windows.Forms.TextBox
    Friend WithEvents btn_save As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RDB_farsi As System.Windows.Forms.RadioButton
    Friend WithEvents RDB_english As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GoroohBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GoroohTableAdapter As Azemoon_drarotor.DataSet1TableAdapters.goroohTableAdapter
    Friend WithEvents Txt_matn As Azemoon_drarotor.txt
    Friend WithEvents txt_dars As Azemoon_drarotor.txt
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SoalTableAdapter1 As Azemoon_drarotor.DataSet1TableAdapters.soalTableAdapter
    Friend WithEvents lbl_splash As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmb_sarbarg As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btn_info As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Private WithEvents StiReport_FA1 As Stimulsoft.Report.StiReport
    Private WithEvents StiReport_EN1 As Stimulsoft.Report.StiReport
    Private WithEvents StiReport_FA2 As Stimulsoft.Report.StiReport
    Private WithEvents StiReport_EN2 As Stimulsoft.Report.StiReport
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents List_azmoonTableAdapter1 As Azemoon_drarotor.DataSet1TableAdapters.list_azmoonTableAdapter
    Friend WithEvents AzmooonTableAdapter1 As Azemoon_drarotor.DataSet1TableAdapters.azmooonTableAdapter
    Friend WithEvents btn_load As System.Windows.Forms.ToolStripButton
    Friend WithEvents AzmooonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents List_azmoonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CheckBoxfarsi As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ID_rows As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MatnDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BaromDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents line_count As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
