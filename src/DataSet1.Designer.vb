'------------------------------------------------------------------------------
' DataSet1: the typed data set of the question database (DataSet1.xsd), written in the
' designer's form with only the tables, columns and queries that the forms use.
'------------------------------------------------------------------------------
Option Strict Off
Option Explicit On

Imports Jet.OleDb

<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1")> _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    Private ReadOnly tableazmooon As New azmooonDataTable()
    Private ReadOnly tableazmoon As New azmoonDataTable()
    Private ReadOnly tablelist_azmoon As New list_azmoonDataTable()
    Private ReadOnly tablegorooh As New goroohDataTable()
    Private ReadOnly tablesoal As New soalDataTable()
    Private ReadOnly tableDBList As New DBListDataTable()

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet1"
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.Tables.AddRange(New Global.System.Data.DataTable() {tableazmooon, tableazmoon, tablelist_azmoon, tablegorooh, tablesoal, tableDBList})
    End Sub

    Public ReadOnly Property azmooon() As azmooonDataTable
        Get
            Return Me.tableazmooon
        End Get
    End Property

    Public ReadOnly Property azmoon() As azmoonDataTable
        Get
            Return Me.tableazmoon
        End Get
    End Property

    Public ReadOnly Property list_azmoon() As list_azmoonDataTable
        Get
            Return Me.tablelist_azmoon
        End Get
    End Property

    Public ReadOnly Property gorooh() As goroohDataTable
        Get
            Return Me.tablegorooh
        End Get
    End Property

    Public ReadOnly Property soal() As soalDataTable
        Get
            Return Me.tablesoal
        End Get
    End Property

    Public ReadOnly Property DBList() As DBListDataTable
        Get
            Return Me.tableDBList
        End Get
    End Property

    ''' <summary>Adds the named columns of the given types; an "ID" column numbers the rows.</summary>
    Private Shared Sub InitColumns(ByVal table As Global.System.Data.DataTable, ByVal tableName As String, ByVal ParamArray columns() As Object)
        table.TableName = tableName
        For i As Integer = 0 To columns.Length - 1 Step 2
            table.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Global.System.Type))
        Next
        If table.Columns.Contains("ID") Then
            With table.Columns("ID")
                .AutoIncrement = True
                ' Unsaved rows count down from -1, as the designer sets a COUNTER key, so they
                ' never share an ID with a saved row.
                .AutoIncrementSeed = -1
                .AutoIncrementStep = -1
                .Unique = True
            End With
            table.PrimaryKey = New Global.System.Data.DataColumn() {table.Columns("ID")}
        End If
    End Sub

    Partial Public Class azmooonDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            InitColumns(Me, "azmooon", "ID", GetType(Integer), "gid", GetType(Integer), "matn", GetType(String), "barom", GetType(Double), "line_count", GetType(Integer))
        End Sub

        Public Function AddazmooonRow(ByVal gid As Integer, ByVal matn As String, ByVal barom As Double, ByVal line_count As Integer) As Global.System.Data.DataRow
            Return Me.Rows.Add(Nothing, gid, matn, barom, line_count)
        End Function
    End Class

    ''' <summary>The questions of the older exam files (data\*.arz).</summary>
    Partial Public Class azmoonDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            InitColumns(Me, "azmoon", "matn", GetType(String), "barom", GetType(Double), "line_count", GetType(Integer))
        End Sub
    End Class

    Partial Public Class list_azmoonDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            InitColumns(Me, "list_azmoon", "ID", GetType(Integer), "title_affice", GetType(String), "affice", GetType(String), "school", GetType(String), _
                        "unit", GetType(String), "date_exam", GetType(String), "time_exam", GetType(String), "paye", GetType(String), _
                        "teacher", GetType(String), "listen", GetType(String), "date_create", GetType(String), "language", GetType(Boolean))
        End Sub
    End Class

    Partial Public Class goroohDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            InitColumns(Me, "gorooh", "ID", GetType(Integer), "gname", GetType(String))
        End Sub
    End Class

    Partial Public Class soalDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            InitColumns(Me, "soal", "ID", GetType(Integer), "gid", GetType(Integer), "matn", GetType(String), "barom", GetType(Double), "Line_Count", GetType(Integer), "grade", GetType(Integer))
        End Sub
    End Class

    Partial Public Class DBListDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            InitColumns(Me, "DBList", "dbname", GetType(String), "dbdesc", GetType(String))
        End Sub

        Public Function AddDBListRow(ByVal dbname As String, ByVal dbdesc As String) As Global.System.Data.DataRow
            Return Me.Rows.Add(dbname, dbdesc)
        End Function
    End Class
End Class

Namespace DataSet1TableAdapters

    ''' <summary>
    ''' What the designer gives every table adapter: each call connects with the current
    ''' My.Settings.azmoonConnectionString, so a database chosen in frm_db takes effect at once.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)> _
    Partial Public MustInherit Class TableAdapterBase
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        Private Shared Function Command(ByVal connection As OleDbConnection, ByVal sql As String, ByVal values() As Object) As OleDbCommand
            Dim cmd As New OleDbCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            Return cmd
        End Function

        Protected Function FillTable(ByVal dataTable As Global.System.Data.DataTable, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            If Me.ClearBeforeFill Then dataTable.Clear()
            Using con As New OleDbConnection(Global.Azemoon_drarotor.My.MySettings.Default.azmoonConnectionString)
                con.Open()
                Return New OleDbDataAdapter(Command(con, sql, values)).Fill(dataTable)
            End Using
        End Function

        Protected Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Using con As New OleDbConnection(Global.Azemoon_drarotor.My.MySettings.Default.azmoonConnectionString)
                con.Open()
                Return Command(con, sql, values).ExecuteNonQuery()
            End Using
        End Function

        Protected Shared Function ScalarInteger(ByVal sql As String, ByVal ParamArray values() As Object) As Global.System.Nullable(Of Integer)
            Using con As New OleDbConnection(Global.Azemoon_drarotor.My.MySettings.Default.azmoonConnectionString)
                con.Open()
                Dim value As Object = Command(con, sql, values).ExecuteScalar()
                If value Is Nothing OrElse TypeOf value Is Global.System.DBNull Then Return Nothing
                Return CInt(value)
            End Using
        End Function
    End Class

    Partial Public Class goroohTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As DataSet1.goroohDataTable) As Integer
            Return FillTable(dataTable, "SELECT ID, gname FROM gorooh ORDER BY ID")
        End Function

        Public Function FillBy_gname(ByVal dataTable As DataSet1.goroohDataTable, ByVal gname As String) As Integer
            Return FillTable(dataTable, "SELECT ID, gname FROM gorooh WHERE gname LIKE ? ORDER BY ID", "%" & gname & "%")
        End Function

        Public Function gnam_count(ByVal gname As String) As Global.System.Nullable(Of Integer)
            Return ScalarInteger("SELECT COUNT(*) FROM gorooh WHERE gname = ?", gname)
        End Function

        Public Function Insert(ByVal gname As String) As Integer
            Return Execute("INSERT INTO gorooh (gname) VALUES (?)", gname)
        End Function

        Public Function UpdateQuery(ByVal gname As String, ByVal ID As Integer) As Integer
            Return Execute("UPDATE gorooh SET gname = ? WHERE ID = ?", gname, ID)
        End Function

        Public Function DeleteQuery(ByVal ID As Integer) As Integer
            Return Execute("DELETE FROM gorooh WHERE ID = ?", ID)
        End Function
    End Class

    Partial Public Class soalTableAdapter
        Inherits TableAdapterBase

        Private Const SelectSoal As String = "SELECT ID, gid, matn, barom, Line_Count, grade FROM soal "

        Public Function Fill(ByVal dataTable As DataSet1.soalDataTable) As Integer
            Return FillTable(dataTable, SelectSoal & "ORDER BY ID")
        End Function

        Public Function FillBy_all(ByVal dataTable As DataSet1.soalDataTable, ByVal gid As Integer) As Integer
            Return FillTable(dataTable, SelectSoal & "WHERE gid = ? ORDER BY ID", gid)
        End Function

        Public Function FillBy_search_soal(ByVal dataTable As DataSet1.soalDataTable, ByVal gid As Integer, ByVal matn As String) As Integer
            Return FillTable(dataTable, SelectSoal & "WHERE gid = ? AND matn LIKE ? ORDER BY ID", gid, "%" & matn & "%")
        End Function

        Public Function FillBy_gradeinGoroh(ByVal dataTable As DataSet1.soalDataTable, ByVal gid As Integer, ByVal grade As Integer) As Integer
            Return FillTable(dataTable, SelectSoal & "WHERE gid = ? AND grade = ? ORDER BY ID", gid, grade)
        End Function

        Public Function FillBy_ID(ByVal dataTable As DataSet1.soalDataTable, ByVal ID As Integer) As Integer
            Return FillTable(dataTable, SelectSoal & "WHERE ID = ?", ID)
        End Function

        Public Function Insert(ByVal gid As Integer, ByVal matn As String, ByVal barom As Double, ByVal Line_Count As Integer, ByVal grade As Integer) As Integer
            Return Execute("INSERT INTO soal (gid, matn, barom, Line_Count, grade) VALUES (?, ?, ?, ?, ?)", gid, matn, barom, Line_Count, grade)
        End Function

        Public Function UpdateQuery(ByVal matn As String, ByVal barom As Double, ByVal Line_Count As Integer, ByVal grade As Integer, ByVal ID As Integer) As Integer
            Return Execute("UPDATE soal SET matn = ?, barom = ?, Line_Count = ?, grade = ? WHERE ID = ?", matn, barom, Line_Count, grade, ID)
        End Function

        Public Function DeleteQuery(ByVal ID As Integer) As Integer
            Return Execute("DELETE FROM soal WHERE ID = ?", ID)
        End Function

        Public Function soalCountInGroup(ByVal gid As Integer) As Global.System.Nullable(Of Integer)
            Return ScalarInteger("SELECT COUNT(*) FROM soal WHERE gid = ?", gid)
        End Function

        Public Function getGradeCount(ByVal gid As Integer, ByVal grade As Integer) As Global.System.Nullable(Of Integer)
            Return ScalarInteger("SELECT COUNT(*) FROM soal WHERE gid = ? AND grade = ?", gid, grade)
        End Function
    End Class

    Partial Public Class list_azmoonTableAdapter
        Inherits TableAdapterBase

        Private Const SelectList As String = "SELECT ID, title_affice, affice, school, unit, date_exam, time_exam, paye, teacher, listen, date_create, [language] FROM list_azmoon "

        Public Function Fill(ByVal dataTable As DataSet1.list_azmoonDataTable) As Integer
            Return FillTable(dataTable, SelectList & "ORDER BY ID")
        End Function

        Public Function FillBy_id(ByVal dataTable As DataSet1.list_azmoonDataTable, ByVal ID As Integer) As Integer
            Return FillTable(dataTable, SelectList & "WHERE ID = ?", ID)
        End Function

        Public Function FillBy_listen(ByVal dataTable As DataSet1.list_azmoonDataTable, ByVal listen As String) As Integer
            Return FillTable(dataTable, SelectList & "WHERE listen LIKE ? ORDER BY ID", "%" & listen & "%")
        End Function

        Public Function max_id() As Global.System.Nullable(Of Integer)
            Return ScalarInteger("SELECT MAX(ID) FROM list_azmoon")
        End Function

        Public Function Insert(ByVal ID As Integer, ByVal title_affice As String, ByVal affice As String, ByVal school As String, ByVal unit As String, ByVal date_exam As String, _
                               ByVal time_exam As String, ByVal paye As String, ByVal teacher As String, ByVal listen As String, ByVal date_create As String, ByVal language As Boolean) As Integer
            Return Execute("INSERT INTO list_azmoon (ID, title_affice, affice, school, unit, date_exam, time_exam, paye, teacher, listen, date_create, [language]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                           ID, title_affice, affice, school, unit, date_exam, time_exam, paye, teacher, listen, date_create, language)
        End Function

        Public Function UpdateQuery(ByVal title_affice As String, ByVal affice As String, ByVal school As String, ByVal unit As String, ByVal date_exam As String, ByVal time_exam As String, _
                                    ByVal paye As String, ByVal teacher As String, ByVal listen As String, ByVal date_create As String, ByVal language As Boolean, ByVal ID As Integer) As Integer
            Return Execute("UPDATE list_azmoon SET title_affice = ?, affice = ?, school = ?, unit = ?, date_exam = ?, time_exam = ?, paye = ?, teacher = ?, listen = ?, date_create = ?, [language] = ? WHERE ID = ?", _
                           title_affice, affice, school, unit, date_exam, time_exam, paye, teacher, listen, date_create, language, ID)
        End Function

        Public Function DeleteQuery(ByVal ID As Integer) As Integer
            Return Execute("DELETE FROM list_azmoon WHERE ID = ?", ID)
        End Function
    End Class

    Partial Public Class azmooonTableAdapter
        Inherits TableAdapterBase

        Public Function FillBy_gid(ByVal dataTable As DataSet1.azmooonDataTable, ByVal gid As Integer) As Integer
            Return FillTable(dataTable, "SELECT ID, gid, matn, barom, line_count FROM azmooon WHERE gid = ? ORDER BY ID", gid)
        End Function

        Public Function Insert(ByVal gid As Integer, ByVal matn As String, ByVal barom As Double, ByVal line_count As Integer) As Integer
            Return Execute("INSERT INTO azmooon (gid, matn, barom, line_count) VALUES (?, ?, ?, ?)", gid, matn, barom, line_count)
        End Function

        Public Function UpdateQuery(ByVal gid As Integer, ByVal matn As String, ByVal barom As Double, ByVal line_count As Integer, ByVal ID As Integer) As Integer
            Return Execute("UPDATE azmooon SET gid = ?, matn = ?, barom = ?, line_count = ? WHERE ID = ?", gid, matn, barom, line_count, ID)
        End Function

        Public Function Delete_id(ByVal ID As Integer) As Integer
            Return Execute("DELETE FROM azmooon WHERE ID = ?", ID)
        End Function

        Public Function Delete_all(ByVal gid As Integer) As Integer
            Return Execute("DELETE FROM azmooon WHERE gid = ?", gid)
        End Function
    End Class

    ''' <summary>The designer's manager of the adapters; the forms only set its members.</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)> _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property azmooonTableAdapter As azmooonTableAdapter
        Public Property goroohTableAdapter As goroohTableAdapter
        Public Property list_azmoonTableAdapter As list_azmoonTableAdapter
        Public Property soalTableAdapter As soalTableAdapter
    End Class
End Namespace
