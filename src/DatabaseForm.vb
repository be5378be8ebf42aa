' Lets a user pick a game master from the characters table and view that game master's gm_audit
' entries in a grid. The caller must set connectionString before the form loads, because the Load
' handler uses it to fill two linked combo boxes. The view button then calls refreshStatus. That
' method picks an audit filter from the checked radio button and binds the result to the grid.
' Each query opens and closes its own connection, so no connection is held between calls.
Imports MySql.Data.MySqlClient

Public Class DatabaseForm

    ''' <summary>
    ''' Connection string shared by both queries; in this class it is set only through
    ''' connectionString.
    ''' </summary>
    Private myConnString As String
    Public WriteOnly Property connectionString() As String
        Set(ByVal value As String)
            myConnString = value
        End Set
    End Property

    ''' <summary>
    ''' Fills both combo boxes from a single query of characters with accesslevel 1 or higher. Both
    ''' boxes bind to the same DataTable, so they share one binding position, and choosing a
    ''' character name also moves the account box to that row's account.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim myConnection As New MySqlConnection()
        Dim myCommand As New MySqlCommand()
        Dim myDataAdapter As New MySqlDataAdapter()
        Dim dtGameMasters As New DataTable()
        Dim myQuery As String

        myQuery = "SELECT account_name,char_name from characters WHERE accesslevel >= 1"
        myConnection.ConnectionString = myConnString
        Try
            myConnection.Open()
            Try
                myCommand.Connection = myConnection
                myCommand.CommandText = myQuery
                myDataAdapter.SelectCommand = myCommand
                myDataAdapter.Fill(dtGameMasters)
                comboboxgmname.DataSource = dtGameMasters
                comboboxgmname.DisplayMember = "char_name"
                ' The later assignment wins: with two or more rows the index goes to 1 and then
                ' back to 0, so the first row ends up selected whenever any row exists.
                If dtGameMasters.Rows.Count > 1 Then comboboxgmname.SelectedIndex = 1
                If dtGameMasters.Rows.Count > 0 Then comboboxgmname.SelectedIndex = 0
                comboboxgmaccount.DataSource = dtGameMasters
                comboboxgmaccount.DisplayMember = "account_name"
                If dtGameMasters.Rows.Count > 1 Then comboboxgmaccount.SelectedIndex = 1
                If dtGameMasters.Rows.Count > 0 Then comboboxgmaccount.SelectedIndex = 0
            Catch sqlException As MySqlException
                MsgBox(sqlException.Message)
            End Try
        Catch sqlException As MySqlException
            MessageBox.Show(sqlException.Message)
        Finally
            If Not myConnection.State = ConnectionState.Closed Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs one audit query for the selected game master and binds the rows to the given grid;
    ''' between radio choices, only the filter on action or type changes.
    ''' </summary>
    Private Sub refreshStatus(ByRef statusView As DataGridView)
        Dim myConnection As New MySqlConnection()
        Dim myCommand As New MySqlCommand()
        Dim myDataAdapter As New MySqlDataAdapter()
        Dim dtGMLog As New DataTable()
        Dim myQuery As String

        If radioviewall.Checked = True Then
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE gm_name=@gmname"
        ElseIf radioviewtrades.Checked = True Then
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE type='transferitem' AND gm_name=@gmname"
        ElseIf radioviewlvlups.Checked = True Then
            ' AND binds tighter than OR in MySQL, so each action test is paired with its own
            ' gm_name test and another game master's rows cannot match.
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE action='admin_setlevel' AND gm_name=@gmname OR action='admin_add_exp_sp' AND gm_name=@gmname OR action='admin_addlevel' AND gm_name=@gmname OR action='admin_add_exp_sp_to_character' AND gm_name=@gmname"
        ElseIf radioviewclasschange.Checked = True Then
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE action='admin_setclass' AND gm_name=@gmname"
        ElseIf radioviewgiveskills.Checked = True Then
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE action='admin_add_skill' AND gm_name=@gmname OR action='admin_give_all_skills' AND gm_name=@gmname"
        ElseIf radioviewenchants.Checked = True Then
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE action='admin_seteh' AND gm_name=@gmname OR action='admin_setec' AND gm_name=@gmname OR action='admin_seteg' AND gm_name=@gmname OR action='admin_setel' AND gm_name=@gmname OR action='admin_seteb' AND gm_name=@gmname OR action='admin_setew' AND gm_name=@gmname OR action='admin_setes' AND gm_name=@gmname OR action='admin_setle' AND gm_name=@gmname OR action='admin_setre' AND gm_name=@gmname OR action='admin_setlf' AND gm_name=@gmname OR action='admin_setrf' AND gm_name=@gmname OR action='admin_seten' AND gm_name=@gmname OR action='admin_setun' AND gm_name=@gmname OR action='admin_setba' AND gm_name=@gmname"
        ElseIf radioviewbanunban.Checked = True Then
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE action='admin_ban' AND gm_name=@gmname OR action='admin_unban' AND gm_name=@gmname OR action='admin_ban_menu' AND gm_name=@gmname OR action='admin_unban_menu' AND gm_name=@gmname"
        ElseIf radioviewkick.Checked = True Then
            myQuery = "SELECT gm_name,target,type,action,param,date from gm_audit WHERE action='admin_kick' AND gm_name=@gmname OR action='admin_kick_menu' AND gm_name=@gmname"
        End If

        myConnection.ConnectionString = myConnString
        Try
            myConnection.Open()
            Try
                myCommand.Connection = myConnection
                myCommand.CommandText = myQuery
                ' The audit gm_name is matched as account and character name joined by a dash; for
                ' example, account acc1 and character Bob give "acc1 - Bob".
                myCommand.Parameters.AddWithValue("@gmname", comboboxgmaccount.Text & " - " & comboboxgmname.Text)
                myDataAdapter.SelectCommand = myCommand
                myDataAdapter.Fill(dtGMLog)

                statusView.DataSource = dtGMLog
                databasemain.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            Catch sqlException As MySqlException
                MsgBox(sqlException.Message)
            End Try
        Catch sqlException As MySqlException
            MessageBox.Show(sqlException.Message)
        Finally
            If Not myConnection.State = ConnectionState.Closed Then
                myConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the log on each click, using the current radio button and combo box values.
    ''' </summary>
    Private Sub ButtonViewGMLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonViewGMLog.Click
        Me.refreshStatus(databasemain)
    End Sub
End Class
