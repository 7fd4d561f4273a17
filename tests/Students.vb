' Each test runs Form1 as summaries.exe does, on a database of its own: a new dbtest.db in an empty
' folder that becomes the working folder, as the connection setting names dbtest.db in it.
Module Students

    ' The connection setting as summaries.exe.config gives it: in the test runner, Mono's settings reader
    ' reads no program's config.
    Sub New()
        Dim config = ConfigurationManager.OpenExeConfiguration(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "summaries.exe"))
        Dim section = DirectCast(config.GetSectionGroup("applicationSettings").Sections("summaries.My.MySettings"), ClientSettingsSection)
        summaries.My.Settings("dbtestConnectionString") = section.Settings.Get("dbtestConnectionString").Value.ValueXml.InnerText
    End Sub

    Sub NewDatabase(ParamArray students As Object()())
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Dim schema = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dbtest.sql"))
        Execute(schema)
        For Each student In students
            Execute("INSERT INTO student (firstname, lastname, age) VALUES (?, ?, ?)", student)
        Next
    End Sub

    Sub Execute(sql As String, ParamArray values As Object())
        Using connection As New OdbcConnection("Driver=SQLite3;Database=dbtest.db"), command As New OdbcCommand(sql, connection)
            For Each value In values
                command.Parameters.AddWithValue("", value)
            Next
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    ' The rows of the database as "firstname lastname age", ordered by ID; an empty age reads NULL.
    Function SavedRows() As List(Of String)
        Dim rows As New List(Of String)
        Using connection As New OdbcConnection("Driver=SQLite3;Database=dbtest.db"), command As New OdbcCommand("SELECT firstname, lastname, age FROM student ORDER BY ID", connection)
            connection.Open()
            Using reader = command.ExecuteReader()
                While reader.Read()
                    rows.Add(reader(0) & " " & reader(1) & " " & If(reader.IsDBNull(2), "NULL", reader(2)))
                End While
            End Using
        End Using
        Return rows
    End Function

    Function OpenForm() As summaries.Form1
        Dim form As summaries.Form1 = Nothing
        Assert.Empty(MessageBoxesShownBy(
            Sub()
                form = New summaries.Form1()
                form.Show()
            End Sub))
        Return form
    End Function

    Function Current(form As summaries.Form1) As DataRowView
        Return DirectCast(form.StudentBindingSource.Current, DataRowView)
    End Function

    ' Runs the action, closing each message box that it shows, and returns their texts.
    Function MessageBoxesShownBy(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
            Application.DoEvents()
        End Using
        Return texts
    End Function
End Module
