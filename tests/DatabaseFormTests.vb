Imports MySql.Data.MySqlClient

' Runs the form against the MariaDB database that stubs/gamedb.sql sets up; each test writes its own rows.
Public Class DatabaseFormTests

    ''' <summary>
    ''' Points at the gamedb database that stubs/gamedb.sql sets up, with the login for the gmviewer
    ''' user, so the form under test reads the same rows that Execute writes.
    ''' </summary>
    Private Const ConnString As String = "Server=localhost;Database=gamedb;Uid=gmviewer;Pwd=gmviewer"

    ' The actions that each filter shows: the trade filter goes by type, the others by action.
    Private Shared ReadOnly FilterActions As New Dictionary(Of String, String()) From {
        {"radioviewtrades", {"transferitem"}},
        {"radioviewlvlups", {"admin_setlevel", "admin_add_exp_sp", "admin_addlevel", "admin_add_exp_sp_to_character"}},
        {"radioviewclasschange", {"admin_setclass"}},
        {"radioviewgiveskills", {"admin_add_skill", "admin_give_all_skills"}},
        {"radioviewenchants", {"admin_seteh", "admin_setec", "admin_seteg", "admin_setel", "admin_seteb", "admin_setew", "admin_setes",
                               "admin_setle", "admin_setre", "admin_setlf", "admin_setrf", "admin_seten", "admin_setun", "admin_setba"}},
        {"radioviewbanunban", {"admin_ban", "admin_unban", "admin_ban_menu", "admin_unban_menu"}},
        {"radioviewkick", {"admin_kick", "admin_kick_menu"}}}

    Private Shared Sub Execute(sql As String, ParamArray values() As Object)
        Using connection As New MySqlConnection(ConnString), command As New MySqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Empties both tables and writes three characters, so each test starts from known rows. Player
    ''' has access level 0 and the other two are above 0; the assertions that follow expect only
    ''' those two as game masters.
    ''' </summary>
    Private Shared Sub WriteCharacters()
        Execute("DELETE FROM characters")
        Execute("DELETE FROM gm_audit")
        Execute("INSERT INTO characters (account_name, char_name, accesslevel) VALUES ('acc1','GmOne',1), ('acc2','Player',0), ('acc3','GmTwo',5)")
    End Sub

    ''' <summary>
    ''' The connection string is set before Show, because showing the form runs its Load, which
    ''' opens the connection.
    ''' </summary>
    Private Shared Function OpenForm() As DatabaseForm
        Dim form As New DatabaseForm()
        form.connectionString = ConnString
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Searches nested controls too; Single throws if the name matches no control or more than
        ' one.
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub ListsTheGameMastersWithTheirAccounts()
        WriteCharacters()
        Using form = OpenForm()
            Dim names = Find(Of ComboBox)(form, "comboboxgmname")
            ' Player is missing from the list, so the check shows which characters are taken as
            ' game masters.
            Assert.Equal({"GmOne", "GmTwo"}, names.Items.Cast(Of Object).Select(Function(item) names.GetItemText(item)))
            names.SelectedIndex = 1
            ' Index 1 is GmTwo, whose account was written as acc3.
            Assert.Equal("acc3", Find(Of ComboBox)(form, "comboboxgmaccount").Text)
        End Using
        ' With one game master, or none, the form still loads.
        For Each gm In {"GmTwo", "GmOne"}
            ' Deleting GmTwo leaves one game master, and then deleting GmOne leaves none, so the
            ' expected counts are 1 and 0.
            Execute("DELETE FROM characters WHERE char_name = @p0", gm)
            Using form = OpenForm()
                Assert.Equal(If(gm = "GmTwo", 1, 0), Find(Of ComboBox)(form, "comboboxgmname").Items.Count)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ViewGMLogShowsTheChosenMastersRowsForEachFilter()
        WriteCharacters()
        ' GmTwo has rows of every kind; GmOne has none for Kick, and one that only All shows.
        For Each gm In {"acc1 - GmOne", "acc3 - GmTwo"}
            For Each kind In FilterActions
                If gm.EndsWith("GmOne") AndAlso kind.Key = "radioviewkick" Then Continue For
                For Each action In kind.Value
                    Execute("INSERT INTO gm_audit (gm_name, target, type, action, param, date) VALUES (@p0, 'Target', @p1, @p2, '', NOW())",
                            gm, If(kind.Key = "radioviewtrades", "transferitem", "command"), action)
                Next
            Next
        Next
        ' admin_teleport belongs to no filter, so this row should appear only under All.
        Execute("INSERT INTO gm_audit (gm_name, target, type, action, param, date) VALUES ('acc1 - GmOne', 'Target', 'command', 'admin_teleport', '', NOW())")

        Dim expected As New Dictionary(Of String, IEnumerable(Of String)) From {
            {"radioviewall", FilterActions.Where(Function(k) k.Key <> "radioviewkick").SelectMany(Function(k) k.Value).Concat({"admin_teleport"})}}
        For Each kind In FilterActions
            ' Kick expects no rows, because only GmTwo has kick actions.
            expected.Add(kind.Key, If(kind.Key = "radioviewkick", {}, kind.Value))
        Next
        Using form = OpenForm()
            Dim grid = Find(Of DataGridView)(form, "databasemain")
            ' No game master is picked here, so every filter's rows are expected to come from acc1
            ' - GmOne.
            For Each kind In expected
                Find(Of RadioButton)(form, kind.Key).Checked = True
                Find(Of Button)(form, "ButtonViewGMLog").PerformClick()
                Dim rows = grid.Rows.Cast(Of DataGridViewRow)()
                Assert.All(rows, Sub(row) Assert.Equal("acc1 - GmOne", row.Cells("gm_name").Value))
                ' Sorting both sides makes the check ignore row order while still counting
                ' duplicates.
                Assert.Equal(kind.Value.OrderBy(Function(a) a), rows.Select(Function(row) CStr(row.Cells("action").Value)).OrderBy(Function(a) a))
            Next
        End Using
    End Sub
End Class
