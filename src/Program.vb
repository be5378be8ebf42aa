Module Program

    ' The program's start: the form's Load opens the connection, so the setting from
    ' Database.exe.config (App.config) is handed on before the form runs.
    Sub Main()
        Dim mainForm As New DatabaseForm()
        mainForm.connectionString = Configuration.ConfigurationManager.ConnectionStrings("Database").ConnectionString
        Application.Run(mainForm)
    End Sub

End Module
