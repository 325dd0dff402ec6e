Imports System.Data.OleDb
Module module_DatabaseConnection

    ''' <summary>
    ''' Positions in a Panel value list (Insert_in_Table); the key comes first.
    ''' </summary>
    Public Enum PanelTable
        PanelId
    End Enum

    ''' <summary>
    ''' The columns of Panel or Pattern after the key, each with the value a new panel gets (the m*
    ''' defaults of moduleConstants). Every value is text, as the program writes them quoted.
    ''' </summary>
    Private Function TableColumns(ByVal tableName As String) As List(Of String())
        Dim columns As New List(Of String())
        Dim pairs() As String
        Dim i As Integer

        If tableName = "Pattern" Then
            For i = 1 To 16
                pairs = {"On_Time", mPulse_On_Time, "Off_Time", mPulse_Off_Time, "Starting_State", mPulse_Starting_State, "Iterations", mPulse_Iterations}
                For j As Integer = 0 To pairs.Length - 1 Step 2
                    columns.Add({"Pulse" & i & "_" & pairs(j), pairs(j + 1)})
                Next
            Next
            Return columns
        End If

        pairs = {"PanelName", mPanelName, "Release_Type", mRelease_Type, "Hold_Pattern", mHold_Pattern, "Hold_Type", mHold_Type,
                 "Release_Delay_Time", mRelease_Delay_Time, "Reset_Inhibit_Time", mReset_Inhibit_Time, "Manual_Release_Type", mManual_Release_Type,
                 "Release_Pattern_On_Time", mRelease_Pattern_On_Time, "Release_Pattern_Off_Time", mRelease_Pattern_Off_Time,
                 "Extract_Activation_Type", mExtract_Activation_Type, "Extract_On_Time", mExtract_On_Time,
                 "Pritalio_Heat_Det_Setting", mPritalio_Heat_Det_Setting, "Current_Language", mCurrent_Language, "Date_Format", mDate_Format,
                 "DST_On_Off_Setting", mDST_On_Off_Setting, "DST_Forward_Month", mDST_Forward_Month, "DST_Forward_Day", mDST_Forward_Day,
                 "DST_Forward_Week", mDST_Forward_Week_Num, "DST_Forward_Hour", mDST_Forward_Hour, "DST_Back_Month", mDST_Back_Month,
                 "DST_Back_Day", mDST_Back_Day, "DST_Back_Week", mDST_Back_Week, "DST_Back_Hour", mDST_Back_Hour,
                 "Firmware_Version", mFirmware_Version, "User_Access_Code", mUser_Access_Code, "Supr_Access_Code", mSupr_Access_Code,
                 "Engr_Access_Code", mEngr_Access_Code, "Main_Display_Line2", mMain_Display_Line2, "Main_Display_Line3", mMain_Display_Line3,
                 "Tell_Tale_LED_Flag", mTell_Tale_LED_Flag, "Aux_1_Pwr_Switched", mAux_1_Pwr_Switched, "Aux_2_Pwr_Switched", mAux_2_Pwr_Switched}
        For i = 0 To pairs.Length - 1 Step 2
            columns.Add({pairs(i), pairs(i + 1)})
        Next
        Dim outputPattern() As String = {mOutput_1_Pattern_Type, mOutput_2_Pattern_Type, mOutput_3_Pattern_Type}
        For i = 1 To 3
            columns.Add({"Output_" & i & "_Function", mOutput_1_Function})
            columns.Add({"Output_" & i & "_State", mOutput_1_State})
            columns.Add({"Output_" & i & "_Silenceable_Setting", mOutput_1_Silencing_Type})
            columns.Add({"Output_" & i & "_Pattern", outputPattern(i - 1)})
            columns.Add({"Output_" & i & "_Nickname", ("OUTPUT_0" & i).PadRight(14)})
        Next
        For i = 1 To 5
            columns.Add({"Input_" & i & "_Type", mInput_1_Type})
            columns.Add({"Input_" & i & "_Connection_Type", mInput_1_Conn_Type})
            columns.Add({"Input_" & i & "_Nickname", ("INPUT_0" & i).PadRight(14)})
        Next
        For i = 1 To 4
            columns.Add({"Relay_" & i & "_State_To_Follow", mRelay_1_State_To_Follow})
            columns.Add({"Relay_" & i & "_Input_To_Follow", mRelay_1_Input_To_Follow})
            columns.Add({"Relay_" & i & "_Follow_Logic_Function", mRelay_1_Follow_Logic_Function})
            columns.Add({"Relay_" & i & "_Nickname", ("RELAY_0" & i).PadRight(14)})
            columns.Add({"Zone_" & i & "_Type", mZone_1_Type})
            columns.Add({"Zone_" & i & "_Nickname", ("ZONE_0" & i).PadRight(14)})
        Next
        For i = 1 To 8
            columns.Add({"RSI_" & i & "_Device_Type", mRSI_1_Device_Type})
            columns.Add({"RSI_" & i & "_Supervision", mRSI_1_Supervision})
        Next
        Return columns
    End Function

    Private Sub RunSql(ByVal cmd As OleDbCommand, ByVal sql As String, ByVal ParamArray values() As Object)
        cmd.CommandText = sql
        cmd.Parameters.Clear()
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub CreateTable(ByVal cmd As OleDbCommand, ByVal tableName As String)
        Dim columns As String = String.Join("", TableColumns(tableName).Select(Function(c) ", " & c(0) & " TEXT"))
        If tableName = "Panel" Then
            RunSql(cmd, "CREATE TABLE Panel (PanelId INTEGER PRIMARY KEY" & columns & ")")
        Else
            RunSql(cmd, "CREATE TABLE Pattern (PanelId INTEGER NOT NULL, UserId INTEGER NOT NULL" & columns & ", PRIMARY KEY (PanelId, UserId))")
        End If
    End Sub

    ''' <summary>
    ''' Writes one row of tableName: the key values for keyNames, every other column at its default.
    ''' </summary>
    Private Sub InsertDefaultRow(ByVal cmd As OleDbCommand, ByVal tableName As String, ByVal keyNames As String, ByVal ParamArray keys() As Object)
        Dim columns As List(Of String()) = TableColumns(tableName)
        RunSql(cmd, "INSERT INTO " & tableName & " (" & keyNames & "," & String.Join(",", columns.Select(Function(c) c(0))) & ") VALUES (" &
               String.Join(",", Enumerable.Repeat("?", keys.Length + columns.Count)) & ")", keys.Concat(columns.Select(Function(c) c(1))).ToArray)
    End Sub

    ''' <summary>
    ''' Adds panel panelNo to the site at sPath: its Panel row and its four user Pattern rows, at the
    ''' defaults. Errors (such as a panel that exists already) go to the caller.
    ''' </summary>
    Friend Sub AddDefaultPanel(ByVal sPath As String, ByVal panelNo As Integer)
        Dim con As New OleDbConnection
        Dim cmd As New OleDbCommand
        If Not OpenDatabaseConn(con, sPath) Then Exit Sub
        cmd.Connection = con
        InsertDefaultRow(cmd, "Panel", "PanelId", panelNo)
        For userId As Integer = 1 To 4
            InsertDefaultRow(cmd, "Pattern", "PanelId,UserId", panelNo, userId)
        Next
        con.Close()
    End Sub

    ''' <summary>
    ''' Creates the site file at sPath with its configuration row (current database version, current
    ''' language) and the Panel and Pattern tables, holding panel mPanelNumber at the defaults.
    ''' </summary>
    Friend Sub CreateNewSiteDatabase(ByVal sPath As String)
        Dim oCatalog As New ADOX.Catalog
        Dim con As New OleDbConnection
        Dim cmd As New OleDbCommand

        On Error GoTo L0
        oCatalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & sPath & "';Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        If Not OpenDatabaseConn(con, sPath) Then Exit Sub
        cmd.Connection = con
        RunSql(cmd, "CREATE TABLE configuration (DatabaseVersion INTEGER NOT NULL, SiteLanguage INTEGER NOT NULL)")
        RunSql(cmd, "INSERT INTO configuration VALUES (?, ?)", cst_DatabaseVersion, currentLanguageInfo.LanguageId)
        CreateTable(cmd, "Panel")
        CreateTable(cmd, "Pattern")
        con.Close()
        AddDefaultPanel(sPath, mPanelNumber)
        Exit Sub
L0:
        ErrorProcedure(Err(), "CreateNewSiteDatabase", Erl(), "ModConnection")
    End Sub

    ''' <summary>
    ''' Brings the open site (selected_site_path) to the current layout: the Panel and Pattern tables
    ''' and columns it lacks are added, holding the defaults, panels without user patterns get
    ''' their four rows, and DatabaseVersion becomes cst_DatabaseVersion. False when it cannot. The
    ''' old version number is not needed, as what the file lacks is looked up.
    ''' </summary>
    Friend Function UpgradeDB(ByVal version As String) As Boolean
        Dim con As New OleDbConnection
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim found As List(Of String)

        If Not OpenDatabaseConn(con, selected_site_path) Then Return False
        cmd.Connection = con
        Try
            For Each tableName As String In {"Panel", "Pattern"}
                found = New List(Of String)
                Try
                    cmd.Parameters.Clear()
                    cmd.CommandText = "SELECT * FROM " & tableName
                    reader = cmd.ExecuteReader()
                    For i As Integer = 0 To reader.FieldCount - 1
                        found.Add(reader.GetName(i).ToUpper)
                    Next
                    reader.Close()
                Catch ex As Exception
                    CreateTable(cmd, tableName)
                    Continue For
                End Try
                For Each column As String() In TableColumns(tableName)
                    If Not found.Contains(column(0).ToUpper) Then
                        RunSql(cmd, "ALTER TABLE " & tableName & " ADD COLUMN " & column(0) & " TEXT")
                        RunSql(cmd, "UPDATE " & tableName & " SET " & column(0) & " = ?", column(1))
                    End If
                Next
            Next
            cmd.Parameters.Clear()
            cmd.CommandText = "SELECT PanelId FROM Panel WHERE PanelId NOT IN (SELECT PanelId FROM Pattern)"
            reader = cmd.ExecuteReader()
            While reader.Read()
                For userId As Integer = 1 To 4
                    InsertDefaultRow(cmd, "Pattern", "PanelId,UserId", reader("PanelId"), userId)
                Next
            End While
            reader.Close()
            RunSql(cmd, "UPDATE configuration SET DatabaseVersion = ?", cst_DatabaseVersion)
            con.Close()
            Return True
        Catch ex As Exception
            con.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts values (SQL literals in the table's column order, as CopyPanel and ImportPanel build
    ''' them) as one row of tableName in the database at sPath. The value at position key is the
    ''' keyName of the new row; False when a row with that key exists or the insert fails.
    ''' </summary>
    Friend Function Insert_in_Table(ByVal sPath As String, ByVal values As String, ByVal tableName As String, ByVal key As PanelTable, ByVal keyName As String) As Boolean
        Dim con As New OleDbConnection
        Dim cmd As New OleDbCommand

        If Not OpenDatabaseConn(con, sPath) Then Return False
        cmd.Connection = con
        Try
            cmd.CommandText = "SELECT COUNT(*) FROM " & tableName & " WHERE " & keyName & " = ?"
            cmd.Parameters.AddWithValue("?", Val(Split(values, ",")(key)))
            If CInt(cmd.ExecuteScalar()) > 0 Then Return False
            RunSql(cmd, "INSERT INTO " & tableName & " VALUES (" & values & ")")
            Return True
        Catch ex As Exception
            ErrorProcedure(Err(), "Insert_in_Table", Erl(), "ModConnection")
            Return False
        Finally
            con.Close()
        End Try
    End Function

End Module
