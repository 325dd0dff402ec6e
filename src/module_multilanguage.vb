' Reads language definitions and interface strings from a Jet database file in the application's
' Files folder, and looks up display text in a shared string table. get_languages and
' get_current_language copy Language_Master rows into lang_info values. get_language_strings
' builds a DataTable of group and string rows for the language held in currentLanguageInfo. The
' lookup methods query languageStrings, reading the software_string column when the current
' language id is 1 and the trans_text column otherwise, so currentLanguageInfo and languageStrings
' must be populated before those methods are called.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Media
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Module module_multilanguage

    ''' <summary>
    ''' Returns one lang_info per Language_Master row, or Nothing when the table is empty or any
    ''' step throws.
    ''' </summary>
    Friend Function get_languages() As lang_info()

        Try
            Dim conn_language As New OleDbConnection
            Dim cmd As New OleDbCommand
            Dim nLanguages(0) As lang_info
            Dim numlanguages As Object
            Dim counter As Integer

            conn_language.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & Application.StartupPath & "\Files\language_template.lang;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
            cmd.Connection = conn_language
            conn_language.Open()

            ' The row count sizes the array before reading, so three rows give ReDim
            ' nLanguages(2), which holds indexes 0 to 2; a zero count leaves the one-element
            ' array, but the HasRows branch then returns Nothing.
            cmd.CommandText = "SELECT count(*) as cntr FROM Language_Master"
            numlanguages = cmd.ExecuteScalar()
            If CInt(numlanguages.ToString) > 0 Then
                ReDim nLanguages(CInt(numlanguages) - 1)
            End If
            cmd.CommandText = "SELECT * FROM Language_Master"
            Dim dataReader As OleDbDataReader = cmd.ExecuteReader()
            If dataReader.HasRows Then
                ' counter starts at zero by default and advances once per row, which keeps each
                ' row in its own slot.
                While dataReader.Read
                    nLanguages(counter).LanguageId = dataReader("Lang_ID").ToString
                    nLanguages(counter).LanguageName = dataReader("Language_Name").ToString
                    nLanguages(counter).RightToLeft = dataReader("Right_to_Left").ToString
                    nLanguages(counter).FontName = dataReader("Font_Name").ToString
                    counter = counter + 1
                End While
                dataReader.Close()
                conn_language.Close()
            Else
                conn_language.Dispose()
                cmd.Dispose()
                Return Nothing
            End If
            conn_language.Dispose()
            cmd.Dispose()
            Return nLanguages

        Catch ex As Exception
            ' Failures are handed to ErrorProcedure with the Err object and Erl, and callers
            ' receive Nothing.
            ErrorProcedure(Err, "open_multilangDB", Erl, "multilang")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Reads the Language_Master row whose lang_id equals langId, returning Nothing when no row
    ''' matches or on error.
    ''' </summary>
    Friend Function get_current_language(ByVal langId As Integer) As lang_info
        Try
            Dim conn_language As New OleDbConnection
            Dim cmd As New OleDbCommand
            Dim currentLanguage As New lang_info
            currentLanguage = Nothing
            conn_language.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & Application.StartupPath & "\Files\language_template.lang;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
            cmd.Connection = conn_language
            conn_language.Open()

            ' langId is an Integer, so concatenating it yields a plain numeric literal in the
            ' WHERE clause.
            cmd.CommandText = "SELECT * FROM Language_Master where lang_id=" & langId
            Dim dataReader As OleDbDataReader = cmd.ExecuteReader()
            If dataReader.HasRows Then
                ' Every matching row overwrites the same fields, so if several rows share the id,
                ' the last one read is returned.
                While dataReader.Read
                    currentLanguage.LanguageId = dataReader("Lang_ID").ToString
                    currentLanguage.LanguageName = dataReader("Language_Name").ToString
                    currentLanguage.RightToLeft = dataReader("Right_to_Left").ToString
                    currentLanguage.FontName = dataReader("Font_Name").ToString

                End While
            Else
                dataReader.Close()
                conn_language.Close()
                conn_language.Dispose()
                cmd.Dispose()
                Return Nothing
            End If
            dataReader.Close()
            conn_language.Close()
            conn_language.Dispose()
            cmd.Dispose()
            Return currentLanguage
        Catch ex As Exception
            ErrorProcedure(Err, "open_multilangDB", Erl, "multilang")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds an in-memory table of interface strings for currentLanguageInfo.LanguageId, returning
    ''' Nothing when the query yields no rows or raises an error.
    ''' </summary>
    Friend Function get_language_strings() As DataTable

        Try
            Dim conn_language As New OleDbConnection
            Dim cmd As New OleDbCommand
            conn_language.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & Application.StartupPath & "\Files\language_template.lang;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
            cmd.Connection = conn_language
            conn_language.Open()
            ' Language id 1 reads Qry_group_strings without parameters; any other id reads
            ' Qry_translated_strings, passing the id as its single positional parameter.
            If currentLanguageInfo.LanguageId = 1 Then
                cmd.CommandText = "SELECT * from Qry_group_strings"
            Else
                cmd.CommandText = "SELECT * from Qry_translated_strings"
                cmd.Parameters.Add("?", OleDbType.Integer)
                cmd.Parameters("?").Value = currentLanguageInfo.LanguageId
                ' The 120-second timeout is applied only to the translated-strings query.
                cmd.CommandTimeout = 120
            End If
            Dim dataReader As OleDbDataReader = cmd.ExecuteReader()
            If dataReader.HasRows Then
                Dim groupTable As New DataTable("groupTable")
                Dim pk(1) As DataColumn
                groupTable.Columns.Add("Group_name", GetType(System.String))
                groupTable.Columns.Add("software_string", GetType(System.String))
                groupTable.Columns.Add("trans_text", GetType(System.String))
                groupTable.Columns.Add("string_val", GetType(System.String))
                groupTable.Columns.Add("maxlength", GetType(System.Int32))

                ' Set the Group_name and software _string column as the primary key of the DataTable.
                pk(0) = groupTable.Columns(0)
                pk(1) = groupTable.Columns(1)
                ' With Group_name and software_string as the composite key, a repeated pair makes
                ' Rows.Add throw, and the Catch then shows the message and returns Nothing.
                groupTable.PrimaryKey = pk

                While dataReader.Read
                    ' Values are added in column order: 0 group name, 1 software string, 2
                    ' translated text, 3 stored value, 4 maxlength. The lookup methods below index
                    ' the columns by these positions.
                    groupTable.Rows.Add(dataReader("Group_name"), dataReader("software_string"), dataReader("trans_text"), dataReader("string_val"), dataReader("maxlength"))
                End While
                dataReader.Close()
                conn_language.Close()
                conn_language.Dispose()
                cmd.Dispose()
                Return groupTable
            Else
                dataReader.Close()
                conn_language.Close()
                conn_language.Dispose()
                cmd.Dispose()
                Return Nothing
            End If

        Catch ex As Exception
            ' This method reports failures in a message box rather than through ErrorProcedure.
            MessageBox.Show(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Sizes the three output arrays from the row counts of their groups in languageStrings, then
    ''' fills Output_State from the Output_State rows.
    ''' </summary>
    Friend Sub set_fields_old()
        Try
            Dim outputStateCount As Integer = languageStrings.AsEnumerable.Count(Function(row) row("Group_name").ToString = "Output_State")
            Dim silencingTypeCount As Integer = languageStrings.AsEnumerable.Count(Function(row) row("Group_name").ToString = "Output_Silencing_Type")
            Dim patternTypeCount As Integer = languageStrings.AsEnumerable.Count(Function(row) row("Group_name").ToString = "Output_Pattern_Type")
            ' A count of zero gives ReDim (-1), which yields an empty array rather than an error.
            ReDim Output_State(outputStateCount - 1)
            ReDim Output_Silencing_Type(silencingTypeCount - 1)
            ReDim Output_Pattern_Type(patternTypeCount - 1)
            Dim outputStateRows As EnumerableRowCollection = From infoValues In languageStrings
                                                 Where infoValues("Group_name").ToString = "Output_State"
                                                 Select infoValues
            Dim cntr As Integer = 0
            For Each row As DataRow In outputStateRows
                Output_State(cntr).Fname = row(0).ToString
                ' Fname takes the group name and Fvalue takes string_val; Fstring is the base
                ' software string for language 1 and the translated text otherwise.
                If currentLanguageInfo.LanguageId = 1 Then
                    Output_State(cntr).Fstring = row(1).ToString
                Else
                    Output_State(cntr).Fstring = row(2).ToString
                End If
                Output_State(cntr).Fvalue = row(3).ToString
                cntr = cntr + 1

            Next
        Catch ex As Exception
            ErrorProcedure(Err, "get_language_strings", Erl, "multilang")
        End Try
    End Sub


    ''' <summary>
    ''' Finds the row in a group whose displayed text equals strVal, then returns either that row's
    ''' display text or, when returnValue is True, its string_val.
    ''' </summary>
    Friend Function get_String_Value(ByVal groupStr As String, ByVal strVal As String, Optional ByVal returnValue As Boolean = False) As String
        Try
            Dim qstr As String
            Dim retstring As String = Nothing
            Dim td() As DataRow
            ' A blank strVal, including one that is only spaces, or an empty group returns Nothing
            ' without querying.
            If strVal.Trim = "" Or groupStr = "" Then Return retstring
            ' Single quotes in strVal are doubled so the DataTable filter expression treats them
            ' as literal characters.
            qstr = "Group_name='" & groupStr & "' and software_string='" & Replace(strVal, "'", "''") & "'"
            ' Ids above 1 match against trans_text. Id 1 and lower ids match against
            ' software_string, yet any id other than 1 still returns column 2.
            If currentLanguageInfo.LanguageId > 1 Then
                qstr = "Group_name='" & groupStr & "' and trans_text='" & Replace(strVal, "'", "''") & "'"
            End If

            td = languageStrings.Select(qstr)
            If td.Length > 0 Then
                ' For example, with language id 2 and strVal matching a trans_text value, the
                ' method returns that same trans_text, or the row's string_val when returnValue is
                ' True.
                If returnValue = False Then
                    If currentLanguageInfo.LanguageId = 1 Then
                        retstring = td(0)(1).ToString
                    Else
                        retstring = td(0)(2).ToString
                    End If
                End If
                If returnValue = True Then
                    retstring = td(0)(3).ToString
                End If
            End If

            Return retstring
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Performs the reverse lookup of get_String_Value: it maps a stored string_val in a group back
    ''' to display text for the current language.
    ''' </summary>
    Friend Function get_Field_String(ByVal groupStr As String, ByVal strVal As String) As String
        Try
            Dim qstr As String
            Dim retstring As String = ""
            qstr = "Group_name='" & groupStr & "' and string_val='" & Replace(strVal, "'", "''") & "'"
            Dim td() As DataRow = languageStrings.Select(qstr)

            ' When no row matches, indexing td(0) throws and the Catch returns an empty string, so
            ' callers receive "" for a missing value.
            If td IsNot Nothing Then
                If currentLanguageInfo.LanguageId = 1 Then
                    retstring = td(0)(1).ToString
                Else
                    retstring = td(0)(2).ToString
                End If
            End If


            Return retstring
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
