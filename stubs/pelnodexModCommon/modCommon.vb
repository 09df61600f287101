' Stand-in for the maker's shared module pelnodexModCommon.modCommon (also reached by the first
' commit as cspModCommon.modCommon): the shared state (connection, settings records, user), the
' MySQL helpers, message box, resident-number encryption and small date/text helpers the program uses.
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Namespace pelnodexModCommon

    Public Module modCommon

        ''' <summary>Main settings: DBDir = main database, JinryoDir = prefix of the per-unit visit database, hospital name, Setup25 = hub OID.</summary>
        Public Structure wsRecord
            Dim DBDir As String
            Dim JinryoDir As String
            Dim HosName As String
            Dim Setup25 As String
        End Structure

        ''' <summary>Per-unit settings, indexed by unit number (0..9).</summary>
        Public Structure wksRecord
            Dim kSetup10 As String
            Dim kSetup28 As String
        End Structure

        Public Class hieOptionRecord
            Public 상종구조전환사업참여 As Boolean
        End Class

        Public Class baseListRecord
            Public 진료정보교류사업 As New hieOptionRecord
        End Class

        Public myCon As MySqlConnection
        Public WSREC As wsRecord
        Public WKSREC(9) As wksRecord
        Public USERNAME As String = ""
        Public BasePath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Public BaseListData As New baseListRecord
        ''' <summary>Key of Encryptsql/Decryptsql; the start fills it from the settings.</summary>
        Public CryptKey As String = ""

        ''' <summary>Test seam: when not None, Msg shows nothing, logs the prompt and returns this.</summary>
        Public MsgAutoAnswer As DialogResult = DialogResult.None
        Public MsgLog As New List(Of String)

        '=======================================================================================================================================================================
        Public Function Msg(ByVal sPrompt As String, Optional ByVal oButtons As Object = Nothing, Optional ByVal nIcon As Integer = 0, Optional ByVal sTitle As String = "") As DialogResult
            '=======================================================================================================================================================================
            If MsgAutoAnswer <> DialogResult.None Then
                MsgLog.Add(sPrompt)
                Return MsgAutoAnswer
            End If
            ' MessageBoxButtons and MsgBoxStyle share the button numbers (OK 0, OKCancel 1, ... YesNo 4).
            Dim nButtons As MessageBoxButtons = MessageBoxButtons.OK
            If oButtons IsNot Nothing Then nButtons = CType(CInt(oButtons) And 7, MessageBoxButtons)
            Return MessageBox.Show(sPrompt, sTitle & "", nButtons, If(nIcon = 1, MessageBoxIcon.Information, MessageBoxIcon.None))
        End Function

        '=======================================================================================================================================================================
        Private Function dbCommand(ByVal con As MySqlConnection, ByVal sql As String, ByVal dbName As String, ByVal args() As Object) As MySqlCommand
            '=======================================================================================================================================================================
            ' Opens the connection when needed and makes dbName the default database; args become @p0, @p1, ...
            If con.State <> ConnectionState.Open Then
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
            End If
            If Trim(dbName & "") <> "" AndAlso Not String.Equals(con.Database, Trim(dbName), StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(Trim(dbName))
            Dim cmd As New MySqlCommand(sql, con)
            If args IsNot Nothing Then
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(args(i), ""))
                Next
            End If
            Return cmd
        End Function

        '=======================================================================================================================================================================
        Public Function My_SELECT(ByVal con As MySqlConnection, ByVal sql As String, ByVal dbName As String, ByVal ParamArray args() As Object) As DataTable
            '=======================================================================================================================================================================
            Dim dT As New DataTable
            Try
                Using cmd As MySqlCommand = dbCommand(con, sql, dbName, args), da As New MySqlDataAdapter(cmd)
                    da.Fill(dT)
                End Using
            Catch ex As Exception
                Msg(ex.Message & vbCrLf & sql, vbOKOnly, 1, "DB")
            End Try
            Return dT
        End Function

        '=======================================================================================================================================================================
        Public Function My_EXECUTE(ByVal con As MySqlConnection, ByVal sql As String, ByVal dbName As String, ByVal ParamArray args() As Object) As Integer
            '=======================================================================================================================================================================
            Try
                Using cmd As MySqlCommand = dbCommand(con, sql, dbName, args)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Msg(ex.Message & vbCrLf & sql, vbOKOnly, 1, "DB")
                Return -1
            End Try
        End Function

        '=======================================================================================================================================================================
        Public Function TableExist(ByVal con As MySqlConnection, ByVal kind As String, ByVal dbName As String, ByVal tableName As String, Optional ByVal flag As Boolean = False) As Boolean
            '=======================================================================================================================================================================
            ' kind ("jinryo" or "") and flag do not change the lookup: the database is named by dbName.
            Dim dT As DataTable = My_SELECT(con, "SELECT COUNT(*) AS cnt FROM information_schema.TABLES WHERE TABLE_SCHEMA = @p0 AND TABLE_NAME = @p1", "", Trim(dbName & ""), Trim(tableName & ""))
            Return dT.Rows.Count > 0 AndAlso Val(dT.Rows(0).Item("cnt") & "") > 0
        End Function

        '=======================================================================================================================================================================
        Public Function Encryptsql(ByVal sValue As String) As String
            '=======================================================================================================================================================================
            ' A SQL expression equal to the stored (encrypted, hex) form of sValue.
            Return "HEX(AES_ENCRYPT('" & MySqlHelper.EscapeString(sValue & "") & "', '" & MySqlHelper.EscapeString(CryptKey & "") & "'))"
        End Function

        '=======================================================================================================================================================================
        Public Function Decryptsql(ByVal sColumn As String, Optional ByVal sAlias As String = "") As String
            '=======================================================================================================================================================================
            Dim s As String = "CAST(AES_DECRYPT(UNHEX(" & sColumn & "), '" & MySqlHelper.EscapeString(CryptKey & "") & "') AS CHAR)"
            If Trim(sAlias & "") <> "" Then s = s & " AS " & Trim(sAlias)
            Return s
        End Function

        '=======================================================================================================================================================================
        Public Function DecryptValue(ByVal sValue As String, Optional ByVal encType As String = "") As String
            '=======================================================================================================================================================================
            ' Decryptsql already decrypted the value in the SELECT; encType needs no further step.
            Return Trim(sValue & "")
        End Function

        '=======================================================================================================================================================================
        Public Function SaupkihoNameSeek2(ByVal con As MySqlConnection, ByVal saupKiho As String, Optional ByRef dcRate As String = "") As String
            '=======================================================================================================================================================================
            ' Insurer (workplace) name by its number, with its default discount rate.
            Dim dT As DataTable = My_SELECT(con, "SELECT saup_myung, saup_dc FROM saup WHERE saup_kiho = @p0", WSREC.DBDir, Trim(saupKiho & ""))
            If dT.Rows.Count = 0 Then
                dcRate = ""
                Return ""
            End If
            dcRate = Trim(dT.Rows(0).Item("saup_dc") & "")
            Return Trim(dT.Rows(0).Item("saup_myung") & "")
        End Function

        '=======================================================================================================================================================================
        Public Function AgeCalculate(ByVal baseYmd As String, ByVal birthYmd As String) As String
            '=======================================================================================================================================================================
            ' Full years on baseYmd, zero-padded to three digits: "045세".
            Dim nAge As Integer = 0
            baseYmd = Trim(baseYmd & "") : birthYmd = Trim(birthYmd & "")
            If Len(baseYmd) >= 8 AndAlso Len(birthYmd) >= 8 AndAlso IsNumeric(Left(baseYmd, 8)) AndAlso IsNumeric(Left(birthYmd, 8)) Then
                nAge = CInt(Left(baseYmd, 4)) - CInt(Left(birthYmd, 4))
                If Mid(baseYmd, 5, 4) < Mid(birthYmd, 5, 4) Then nAge -= 1
                If nAge < 0 Then nAge = 0
            End If
            Return Format(nAge, "000") & "세"
        End Function

        '=======================================================================================================================================================================
        Public Function DllReflection(ByVal dllName As String, ByVal className As String) As Object
            '=======================================================================================================================================================================
            ' Loads dllName from the program folder and creates its first class named className.
            Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(IO.Path.Combine(BasePath, dllName))
            For Each t As Type In asm.GetTypes()
                If t.Name = className Then Return Activator.CreateInstance(t)
            Next
            Return Nothing
        End Function

        '=======================================================================================================================================================================
        Public Function ProcessStart(ByVal sPath As String, Optional ByVal bWait As Boolean = False) As Boolean
            '=======================================================================================================================================================================
            Try
                Dim p As Process = Process.Start(sPath)
                If bWait AndAlso p IsNot Nothing Then p.WaitForExit()
                Return True
            Catch ex As Exception
                Msg(ex.Message, vbOKOnly, 1, "")
                Return False
            End Try
        End Function

        '=======================================================================================================================================================================
        Public Function NalsuGaesan2(ByVal nYear As Integer, ByVal nMonth As Integer) As Integer
            '=======================================================================================================================================================================
            Return Date.DaysInMonth(nYear, nMonth)
        End Function

        '=======================================================================================================================================================================
        Public Function Dtrim(ByVal sYmd As String) As String
            '=======================================================================================================================================================================
            ' yyyyMMdd -> yyyy-MM-dd
            sYmd = Trim(sYmd & "")
            If Len(sYmd) < 8 Then Return sYmd
            Return Left(sYmd, 4) & "-" & Mid(sYmd, 5, 2) & "-" & Mid(sYmd, 7, 2)
        End Function

        '=======================================================================================================================================================================
        Public Function HLeft(ByVal sText As String, ByVal nWidth As Integer, Optional ByVal bNoPad As Boolean = False) As String
            '=======================================================================================================================================================================
            ' Left part of sText nWidth columns wide, a Korean (non-ASCII) character taking two; padded with spaces unless bNoPad.
            Dim sb As New Text.StringBuilder
            Dim nUsed As Integer = 0
            For Each c As Char In sText & ""
                Dim w As Integer = If(AscW(c) > 127, 2, 1)
                If nUsed + w > nWidth Then Exit For
                sb.Append(c) : nUsed += w
            Next
            If Not bNoPad Then sb.Append(" "c, nWidth - nUsed)
            Return sb.ToString()
        End Function

        '=======================================================================================================================================================================
        Public Function ServerTimeSeek() As String
            '=======================================================================================================================================================================
            ' Database server clock as yyyyMMddHHmmss.
            Dim dT As DataTable = My_SELECT(myCon, "SELECT DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') AS now14", WSREC.DBDir)
            If dT.Rows.Count = 0 Then Return Format(Now, "yyyyMMddHHmmss")
            Return Trim(dT.Rows(0).Item("now14") & "")
        End Function

        '=======================================================================================================================================================================
        Public Function GetStr(ByVal oValue As Object, Optional ByVal nLen As Integer = 0) As String
            '=======================================================================================================================================================================
            ' Nothing/DBNull-safe trimmed text, cut to nLen characters when nLen > 0.
            Dim s As String = Trim(oValue & "")
            If nLen > 0 AndAlso Len(s) > nLen Then s = Left(s, nLen)
            Return s
        End Function

        '=======================================================================================================================================================================
        Public Function SqlStr(ByVal sValue As String, Optional ByVal nLen As Integer = 0) As String
            '=======================================================================================================================================================================
            ' Text fit for storing: NUL characters dropped, cut to nLen characters when nLen > 0 (quoting is left to the query).
            Return GetStr(Replace(sValue & "", vbNullChar, ""), nLen)
        End Function

    End Module

End Namespace
