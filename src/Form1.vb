' Shows the contents of a Jet database file in a grid and passes the loaded table to CSV and ADIF
' export windows. Assigning Filename drives everything: it builds the connection string and calls
' OpenFile. OpenFile lists the user tables and asks the user to pick one when there are several.
' It then loads every row of that table into a fresh DataSet bound to the grid and records its
' column names for the exporters. Window bounds and background colour are kept between runs
' through SaveSetting and GetSetting.
Imports System.Data.OleDb

Public Class Form1

    ''' <summary>
    ''' Rebuilt on every Filename assignment, using the Jet 4.0 OLE DB provider, the admin user and
    ''' an empty password.
    ''' </summary>
    Private connString As String 'Connection string to the database - changes depending on the file opened
    Private MyConn As OleDbConnection
    Private da As OleDbDataAdapter
    Private ds As DataSet
    Private tables As DataTableCollection
    Private mFileName As String
    Private DataBaseName As String
    Private userTables As DataTable
    ''' <summary>
    ''' Refilled by each OpenFile call from the loaded table's columns, then handed to both export
    ''' windows.
    ''' </summary>
    Private ColumnName As New List(Of String)

    ''' <summary>
    ''' Restrictions for GetSchema("Columns") in the order catalog, schema, table, column; OpenFile
    ''' overwrites slot 2 with the chosen table name.
    ''' </summary>
    Dim filterValues() As String = {Nothing, Nothing, "tableName", Nothing}
    Private tablename As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'This avoids the "Ugly" default rendered menu
        MenuStrip1.Renderer = New clsMenuRenderer
    End Sub

    ''' <summary>
    ''' connString must be set before OpenFile runs. Changing the label also fires
    ''' lblFileName_TextChanged, which enables the export buttons.
    ''' </summary>
    Public Property Filename() As String
        Get
            Return mFileName
        End Get
        Set(ByVal value As String)
            mFileName = value
            lblFileName.Text = mFileName 'Change the display text on the label to the selected file
            connString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
            & mFileName & ";User Id=admin;Password=;"
            DataBaseName = System.IO.Path.GetFileNameWithoutExtension(mFileName)
            OpenFile() 'Call method to open the file and load the dataview component
        End Set

    End Property

    Private Sub OpenFile()

        Me.Cursor = Cursors.AppStarting

        MyConn = New System.Data.OleDb.OleDbConnection

        MyConn.ConnectionString = connString

        ' Tables restrictions run catalog, schema, name, type, so setting only the type to "Table"
        ' leaves out system tables and views.
        Dim restrictions(3) As String
        restrictions(3) = "Table"
        MyConn.Open()

        userTables = MyConn.GetSchema("Tables", restrictions)

        ' Column 2 of the schema rows holds the table name; a single table is taken without
        ' asking.
        If userTables.Rows.Count > 1 Then
            tablename = GetUserTableName(userTables)
        Else
            tablename = userTables.Rows(0)(2)
        End If

        lblTableName.Text = tablename


        ' Keeps GetColumnNames restricted to the table just chosen.
        filterValues(2) = tablename

        ds = New DataSet
        tables = ds.Tables
        ' Brackets let table names with spaces or reserved words work in Jet SQL. Because the
        ' DataSet is new, the filled table is always tables(0).
        da = New OleDbDataAdapter("Select * from [" & tablename & "]", MyConn)
        da.Fill(ds, tablename)
        DataGridView1.DataSource = tables(0)

        ' Cleared first so a second file's columns do not add to the first file's list.
        ColumnName.Clear()
        For Each col As DataColumn In tables(0).Columns
            ColumnName.Add(col.ColumnName)
        Next

        lblNumCols.Text = ColumnName.Count.ToString 'Set the number of fields and rows in the input file
        lblNumRecords.Text = tables(0).Rows.Count.ToString


        MyConn.Close()
        ' Handles pending window messages so the grid repaints before the busy cursor is reset.
        Application.DoEvents()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Starts with the first table as the default, so cancelling the frmTables dialog still opens a
    ''' table.
    ''' </summary>
    Private Function GetUserTableName(userTables As DataTable) As String
        Dim result As String = userTables.Rows(0)(2)
        Dim dlg As New frmTables(userTables)
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            result = dlg.tablename
        End If

        Return result
    End Function

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' Cancelling the dialog leaves the current file loaded.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Filename = OpenFileDialog1.FileName
        End If

    End Sub

    Private Function GetColumnNames(ByVal conn As OleDbConnection) As List(Of String)

        ' GetSchema needs an open connection; filterValues limits the rows to the table OpenFile
        ' last chose.
        Dim dt As DataTable = conn.GetSchema("Columns", filterValues)

        Dim names As New List(Of String)

        For Each row As DataRow In dt.Rows
            names.Add(row.Item("Column_name"))
        Next

        Return names

    End Function


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadFiles()

        ' Each saved value defaults to the current one, so on first run the designer layout and
        ' colour are kept. The colour is stored as an ARGB integer.
        Me.Top = GetSetting(Application.ProductName, Me.Name, "top", Me.Top)
        Me.Left = GetSetting(Application.ProductName, Me.Name, "left", Me.Left)
        Me.Width = GetSetting(Application.ProductName, Me.Name, "width", Me.Width)
        Me.Height = GetSetting(Application.ProductName, Me.Name, "height", Me.Height)
        Me.BackColor = Color.FromArgb(GetSetting(Application.ProductName, "Config", "BackColor", Me.BackColor.ToArgb))

        StatusVersion.Text = "Version: " & Application.ProductVersion
        StatusCopyright.Text = My.Application.Info.Copyright

    End Sub


    Private Sub btnExportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportCSV.Click
        ' The export buttons are enabled only once a file name is shown, so tables(0) exists by
        ' then.
        Dim csv As New csvexport(tables(0), ColumnName)
        csv.Show(Me)

    End Sub

    Private Sub btnExportADIF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportADIF.Click
        Dim adif As New adifexport(ColumnName.ToArray, tables(0))
        adif.Show(Me)

    End Sub

    Private Sub lblFileName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFileName.TextChanged
        ' The buttons follow the label text, which is set only when a file is opened.
        btnExportADIF.Enabled = Not lblFileName.Text = ""
        btnExportCSV.Enabled = Not lblFileName.Text = ""

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim Dlg As New AboutBox()
        Dlg.ShowDialog(Me)
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While minimized, the window's own bounds are off-screen; RestoreBounds holds the normal ones.
        Dim bounds As Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
        ' The background colour is not saved here; it is saved when it is chosen.
        SaveSetting(Application.ProductName, Me.Name, "top", bounds.Top)
        SaveSetting(Application.ProductName, Me.Name, "left", bounds.Left)
        SaveSetting(Application.ProductName, Me.Name, "height", bounds.Height)
        SaveSetting(Application.ProductName, Me.Name, "width", bounds.Width)
    End Sub

    Private Sub AutoFitColumnWidthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoFitColumnWidthToolStripMenuItem.Click
        Cursor = Cursors.AppStarting
        DataGridView1.AutoResizeColumns()
        Cursor = Cursors.Default
    End Sub

    Private Sub FixedColumnWidthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FixedColumnWidthToolStripMenuItem.Click
        Dim Result As String = InputBox("Enter a width as an integer value", "Fixed Column Width", "25")
        Dim SetColumnSize As Integer
        ' IsNumeric alone accepts values like "2.5", which TryParse rejects; both must pass. For
        ' example, "30" sets every column to 30, while "abc" shows the message.
        If IsNumeric(Result) AndAlso Integer.TryParse(Result, SetColumnSize) Then
            Dim colCount As Integer = DataGridView1.Columns.Count - 1
            For n As Integer = 0 To colCount
                ' A width below the column's minimum would throw, so 0 or less gives the minimum.
                DataGridView1.Columns(n).Width = Math.Max(SetColumnSize, DataGridView1.Columns(n).MinimumWidth)
            Next
        Else
            MessageBox.Show("The value '" & Result & "' is not an integer value")
        End If
    End Sub

    Private Sub DataGridView1_DataSourceChanged(sender As Object, e As EventArgs) Handles DataGridView1.DataSourceChanged
        'Enable the ability to reformat the columns in the datagridview
        mnuOptions.Enabled = Not DataGridView1.DataSource Is Nothing
    End Sub

    Private Sub BackgroundColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackgroundColorToolStripMenuItem.Click
        Dim Choice As New ColorDialog
        Choice.Color = Me.BackColor
        If Choice.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Me.BackColor = Choice.Color
            ' Saved at once under the "Config" section, where Form1_Load reads it back.
            SaveSetting(Application.ProductName, "Config", "BackColor", Me.BackColor.ToArgb)

        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick refreshes the status bar with the current local date and time.
        StatusDate.Text = Date.Now.ToLongDateString
        StatusTime.Text = Date.Now.ToLongTimeString

    End Sub
End Class
