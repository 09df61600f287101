Imports System.IO
Imports System.Xml.Serialization
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

''' <summary>
''' What every test starts from: the program's own settingLoad (settings, database, endpoints),
''' a signed-in user, message boxes answered without showing, and an empty exchange folder.
''' </summary>
Public Module TestEnv
    Private started As Boolean

    Public Sub Ready()
        If Not started Then
            garbeRix.modHIEStart.settingLoad()
            started = True
        End If
        USERNAME = "admin"
        MsgAutoAnswer = DialogResult.OK
        MsgLog.Clear()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "garbeRixExchange" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ezHIE.GLOBAL.HIEUtil.ExchangeFolder = folder
    End Sub

    ' The documents the exchange holds, oldest first.
    Public Function Stored() As List(Of CDAObject)
        Dim xs As New XmlSerializer(GetType(CDAObject))
        Dim dir = Path.Combine(ezHIE.GLOBAL.HIEUtil.ExchangeFolder, "documents")
        If Not Directory.Exists(dir) Then Return New List(Of CDAObject)
        Return Directory.GetFiles(dir, "*.cda.xml").OrderBy(Function(f) CInt(Val(Path.GetFileName(f)))).
            Select(Function(f) CType(xs.Deserialize(New StringReader(File.ReadAllText(f))), CDAObject)).ToList()
    End Function

    ''' <summary>Runs SQL of the test's own on the main database, with @p0, @p1... values.</summary>
    Public Sub Exec(sql As String, ParamArray values() As Object)
        Using cmd As New MySqlCommand(sql, myCon)
            myCon.ChangeDatabase(WSREC.DBDir)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Scalar(sql As String, ParamArray values() As Object) As String
        Using cmd As New MySqlCommand(sql, myCon)
            myCon.ChangeDatabase(WSREC.DBDir)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return CStr(If(cmd.ExecuteScalar(), "")) & ""
        End Using
    End Function

    ''' <summary>Calls a form's private member (a handler or routine) as the form itself would.</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).
            First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Return m.Invoke(target, args)
    End Function

    ''' <summary>Sends a user's mouse steps (OnMouseDown, OnMouseUp, OnDoubleClick) to a grid at a point of it.</summary>
    Public Sub Mouse(g As DataGridView, at As Drawing.Point, ParamArray steps() As String)
        Cursor.Position = g.PointToScreen(at)
        For Each name In steps
            Dim m = GetType(DataGridView).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            m.Invoke(g, {If(name = "OnDoubleClick", EventArgs.Empty, New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0))})
        Next
    End Sub

    ''' <summary>
    ''' Runs an action while a timer closes any modal box the code opens with MsgBox/MessageBox,
    ''' and returns the texts of the boxes closed.
    ''' </summary>
    Public Function CloseBoxesDuring(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & " " & f.Text)
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texts
    End Function

    ' Runs start; once a form that match accepts shows, act works it (closed after if still open). A dialog
    ' that never shows fails the test, its box closed after 10 s.
    Public Sub OnShown(match As Func(Of Form, Boolean), start As Action, act As Action(Of Form))
        Dim failure As Exception = Nothing, done As Boolean, ticks As Integer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso match(x))
                               ticks += 1
                               If f Is Nothing AndAlso ticks > 100 Then
                                   t.Stop()
                                   For Each o In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList() : o.Enabled = True : o.Close() : Next
                               End If
                               If done OrElse f Is Nothing Then Return
                               done = True : t.Stop()
                               Try
                                   act(f)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               If Not f.IsDisposed AndAlso f.Visible Then f.Enabled = True : f.Close()
                           End Sub
        t.Start()
        Try
            start()
        Finally
            t.Stop() : t.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
        Assert.True(done, "no dialog: " & String.Join("|", MsgLog))
    End Sub
End Module
