Imports System.Diagnostics
Imports System.IO

' For tests that reach the database through the program's own classes: the SQL Server stand-in
' (stubs/SqlServer) in front of PostgreSQL, both started by stubs/up.
Public Module TestDatabase

    Private Loaded As Boolean = False

    ' Points the program at the stand-in (its default connection string) and loads TestData.sql
    ' once with psql.
    Public Sub Prepare()
        Dim settings = Global.BELTARA.My.Settings
        settings.LiveConnectionString = CStr(settings.Properties("LiveConnectionString").DefaultValue)
        ' BELTARA_SQL_PORT and BELTARA_DB point the tests at another stand-in and its database.
        Dim port = Environment.GetEnvironmentVariable("BELTARA_SQL_PORT")
        If port <> "" Then settings.LiveConnectionString = settings.LiveConnectionString.Replace(",14330;", "," & port & ";")
        If Loaded Then Return

        Dim psql As New ProcessStartInfo("psql", "-X -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -p 5432 -U dalrivio -d " & If(Environment.GetEnvironmentVariable("BELTARA_DB"), "dalrivio") & " -f TestData.sql") With {
            .WorkingDirectory = TestContext.CurrentContext.TestDirectory,
            .UseShellExecute = False,
            .RedirectStandardOutput = True,
            .RedirectStandardError = True}
        psql.EnvironmentVariables("PGPASSWORD") = "dalrivio"
        psql.EnvironmentVariables("PGOPTIONS") = "-c client_min_messages=warning"
        Using p = Process.Start(psql)
            Dim errors = p.StandardError.ReadToEnd()
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Assert.Fail("TestData.sql did not load: " & errors)
        End Using
        Loaded = True
    End Sub

    ' The key of the user with this e-mail, as FLogin finds it.
    Public Function UserKey(email As String) As Integer
        Dim parameters As New DataTable
        parameters.Columns.Add("Name", GetType(String))
        parameters.Columns.Add("Value", GetType(Object))
        parameters.Rows.Add("@Email", email)
        Dim users = New clsDALRIVIOData().SelectData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Select_User_List", parameters)
        Return CInt(users.Rows(0)("UserKey"))
    End Function

End Module
