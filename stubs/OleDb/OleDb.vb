' Stand-in for System.Data.OleDb off Windows, where neither the Jet OLE DB provider nor Mono's OleDb classes work: it reads the .mdb file through Debian's mdbtools (mdb-ver, mdb-tables, mdb-export), with only the members that Form1 calls.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String

        ''' <summary>
        ''' The connection string's Data Source: the .mdb file.
        ''' </summary>
        Friend ReadOnly Property DataSource As String
            Get
                Dim builder As New Common.DbConnectionStringBuilder
                builder.ConnectionString = ConnectionString
                Return CStr(builder("Data Source"))
            End Get
        End Property

        ''' <summary>
        ''' Checks that the file is an Access database; mdbtools' message is thrown when it isn't.
        ''' </summary>
        Public Sub Open()
            MdbTools.Run("mdb-ver", DataSource)
        End Sub

        Public Sub Close()
        End Sub

        ''' <summary>
        ''' The "Tables" collection: OLE DB's columns in OLE DB's order, one row per user table.
        ''' mdb-tables lists no system tables, which is what the "Table" restriction asks for.
        ''' </summary>
        Public Function GetSchema(collectionName As String, restrictionValues As String()) As DataTable
            Dim schema As New DataTable(collectionName)
            For Each name In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                schema.Columns.Add(name)
            Next
            For Each name In MdbTools.Run("mdb-tables", "-1", DataSource).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                schema.Rows.Add(Nothing, Nothing, name, "TABLE")
            Next
            Return schema
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectCommandText As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.selectCommandText = selectCommandText
            connection = selectConnection
        End Sub

        ''' <summary>
        ''' Runs "Select * from [name]": the rows of the table named between the brackets, as
        ''' mdb-export writes them in CSV, go into the DataTable srcTable. Returns the row count.
        ''' </summary>
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Dim name As String = Text.RegularExpressions.Regex.Match(selectCommandText, "\[(.*)\]").Groups(1).Value
            Dim csv As String = MdbTools.Run("mdb-export", "-T", "%Y-%m-%d %H:%M:%S", connection.DataSource, name)
            Dim table As DataTable = dataSet.Tables.Add(srcTable)
            Using parser As New FileIO.TextFieldParser(New IO.StringReader(csv))
                parser.SetDelimiters(",")
                parser.HasFieldsEnclosedInQuotes = True
                For Each column In parser.ReadFields()
                    table.Columns.Add(column)
                Next
                While Not parser.EndOfData
                    table.Rows.Add(parser.ReadFields())
                End While
            End Using
            Return table.Rows.Count
        End Function
    End Class

    Friend Module MdbTools
        ''' <summary>
        ''' Runs one mdbtools program and returns what it printed; when it fails, throws its message.
        ''' </summary>
        Function Run(program As String, ParamArray args As String()) As String
            Dim quoted = args.Select(Function(a) """" & a.Replace("\", "\\").Replace("""", "\""") & """")
            Dim info As New Diagnostics.ProcessStartInfo(program, String.Join(" ", quoted))
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            info.StandardOutputEncoding = Text.Encoding.UTF8
            Using p As Diagnostics.Process = Diagnostics.Process.Start(info)
                Dim errors = p.StandardError.ReadToEndAsync()
                Dim output As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then
                    Throw New InvalidOperationException(program & ": " & errors.Result.Trim())
                End If
                Return output
            End Using
        End Function
    End Module

End Namespace
