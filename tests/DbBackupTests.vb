Imports Npgsql
Imports Xunit

' Runs the program's parts against the stand-in in stubs/ on the local PostgreSQL server,
' as the login role that .ci/run makes; needs a display (xvfb-run).
Public Class DbBackupTests
    ''' <summary>
    ''' Login and Password must match the role made for the test run on the local server; UserDb is
    ''' the database each test expects to find.
    ''' </summary>
    Const Login As String = "sa", Password As String = "dbbackup", UserDb As String = "dbbackup_test"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. SqlState 42P04 is
    ''' PostgreSQL's duplicate_database, so a database left from an earlier run is no error.
    ''' </summary>
    Sub New()
        Using conn As New NpgsqlConnection($"Host=localhost;Database=postgres;Username={Login};Password={Password}")
            conn.Open()
            For Each name In {UserDb, "tempdb"}
                Try
                    Using cmd As New NpgsqlCommand($"CREATE DATABASE ""{name}""", conn)
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As PostgresException When ex.SqlState = "42P04"
                End Try
            Next
        End Using
    End Sub

    <Fact>
    Sub ListLeavesSystemNamesOutAndSearchFindsOnlyExistingDbs()
        BackupServerInitSetting(Login, Password)
        Dim list = DatabaseNameList(BackupDbServer)
        Assert.Contains(UserDb, list)
        ' tempdb does exist, since the constructor makes it, so its absence shows that
        ' DatabaseNameList filters the name out.
        Assert.DoesNotContain("tempdb", list)
        Assert.True(DatabaseNameSearch(BackupDbServer, UserDb))
        Assert.False(DatabaseNameSearch(BackupDbServer, "no_such_db"))
    End Sub

    <Fact>
    Sub WrongPasswordIsAnErrorNotAnEmptyListOrAMissingDb()
        ' A bad login must throw rather than give an empty list or False, which is what lets
        ' btnSave_Click show the connection error instead of "not found".
        BackupServerInitSetting(Login, "wrong")
        Assert.ThrowsAny(Of Exception)(Function() DatabaseNameList(BackupDbServer))
        Assert.ThrowsAny(Of Exception)(Function() DatabaseNameSearch(BackupDbServer, UserDb))
    End Sub

    <Fact>
    Sub SettingsAreReadBackOnLoadWithThePasswordEncryptedInTheFile()
        ' With no file, no UserId key exists, hence the empty txtUserId. ReadIniValue returns the
        ' first matching line, so "old" would come back if the second BackupDb write appended
        ' instead of replacing.
        IO.File.Delete(IniFilePath)
        WriteIniValue("BackupDb", "old")
        WriteIniValue("Password", New Simple3Des().Encoding("secret pw"))
        WriteIniValue("BackupDb", UserDb)
        Assert.DoesNotContain("secret pw", IO.File.ReadAllText(IniFilePath))
        Using form As New fmMain
            form.Show()
            Assert.Equal("", form.txtUserId.Text)
            Assert.Equal("secret pw", form.txtPassword.Text)
            Assert.Equal(UserDb, form.txtDbName.Text)
        End Using
    End Sub

    <Fact>
    Sub DbSelectKeepsTheFieldOnCancelAndFillsItWithThePick()
        Using form As New fmMain
            form.Show()
            form.txtUserId.Text = Login
            form.txtPassword.Text = Password
            form.txtDbName.Text = "kept"
            Dim pick As Boolean = False
            ' ShowDialog blocks below, but its modal loop still pumps messages, so this timer's
            ' Tick runs inside it; Stop makes each Start answer one dialog.
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog = Application.OpenForms.OfType(Of fmDbList).FirstOrDefault()
                    ' A tick can come before the dialog opens; the timer keeps polling every 100
                    ' ms.
                    If dialog Is Nothing Then Return
                    timer.Stop()
                    If pick Then
                        dialog.lstDbList.SelectedItem = UserDb
                        dialog.btnSelect.PerformClick()
                    Else
                        dialog.btnCancel.PerformClick()
                    End If
                End Sub
            timer.Start()
            form.btnDbSelect.PerformClick()
            ' This passes only if cancelling leaves the seeded ReturnValueString, the field's
            ' "kept", unchanged.
            Assert.Equal("kept", form.txtDbName.Text)
            pick = True
            timer.Start()
            form.btnDbSelect.PerformClick()
            Assert.Equal(UserDb, Inicontrol.ReturnValueString)
            Assert.Equal(UserDb, form.txtDbName.Text)
        End Using
    End Sub
End Class
