Imports System.IO
Imports System.Reflection
Imports pelnodexModCommon.modCommon
Imports garbeRix.modHIBase

''' <summary>The grid and the tab/menu stand-ins as the forms' own code writes and handles them.</summary>
Public Class ControlsTests
    Public Sub New()
        TestEnv.Ready()
    End Sub

    ' What a user's click or double-click on a spread's hosted grid sends.
    Private Shared Sub Click(spr As FarPoint.Win.Spread.FpSpread, name As String, col As Integer, row As Integer)
        ' Looks up the DataGridView's non-public handler by name (OnCellClick or
        ' OnCellDoubleClick) and invokes it on the spread's first child control, so code hooked to
        ' the grid runs as on a real click; the event args take the column first, then the row.
        GetType(DataGridView).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(spr.Controls(0), {New DataGridViewCellEventArgs(col, row)})
    End Sub

    ''' <summary>
    ''' xUnit builds a new class instance for each test, so TestEnv.Ready runs before this test and
    ''' the next one.
    ''' </summary>
    <Fact>
    Public Sub spread_cells_and_a_combo_pick_button_press_and_double_click_reach_the_forms_code()
        ' The consent form writes and reads its cells by their tags.
        Assert.True(wjRead("00000001", "", Format(Now, "yyyyMMdd"), wjR))
        ' 57016-8 is the class code the exchange lists give a consent document (see
        ' ExchangeTests), so this opens the consent layout.
        Using c As New frmHIEForm With {.documentCode = "57016-8"}
            Assert.True(c.firstSetting("", ""))
            Assert.Equal("홍길동", spreadValueSeekFromTag(c.sprForm, 0, "수진자명"))
        End Using

        Dim m As New frmHIEManagement
        m.firstSetting("")
        ' requestFormShow is private; it gets the chart, today and the referral type OID and opens
        ' a frmHIERequest, taken on the next line as the most recently opened form.
        TestEnv.CallPrivate(m, "requestFormShow", "00000001", Format(Now, "yyyyMMdd"), "1.2.410.100110.40.2.1.1", "", "", "")
        Dim r = Application.OpenForms.OfType(Of frmHIERequest)().Last(), sv = r.sprHospital.Sheets(0)
        ' GetTempFileName creates a real empty file whose path is typed into the file dialog;
        ' Finally deletes it.
        Dim picked = Path.GetTempFileName(), seen = ""
        ' The file dialog gets a typed path and Open; in the hospital picker the user picks a hub,
        ' searches and double-clicks the second institution. A window still open after that is closed.
        Dim t As New Timer With {.Interval = 200}, tried As New HashSet(Of Form)
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' HashSet.Add returns False for a form met on an earlier tick,
                                   ' so a dialog still open on its second tick is closed; r and m
                                   ' never reach Add and are left alone.
                                   If f IsNot r AndAlso f IsNot m AndAlso Not tried.Add(f) Then
                                       f.Close()
                                   ElseIf f.GetType().Name = "DialogForm" Then
                                       ' The file dialog's editable (DropDown) combo is its
                                       ' file-name box; typing the temp path and pressing the
                                       ' accept button chooses it.
                                       f.Controls.OfType(Of ComboBox)().First(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = picked
                                       CType(f.AcceptButton, Button).PerformClick()
                                   ElseIf TypeOf f Is frmHIEHospital Then
                                       Dim h = CType(f, frmHIEHospital), hs = h.sprHospital.Sheets(0)
                                       h.cmbStrongPoint.SelectedIndex = 1
                                       h.cmdSeek.PerformClick()
                                       ' Row 1 is read before the double-click because that click
                                       ' ends the picker; seen is checked after the picker
                                       ' returns.
                                       seen = hs.Cells(1, hs.Columns("요양기관명칭").Index).Value & " " & hs.Cells(1, hs.Columns("의료기관OID").Index).Value
                                       ' Double-clicking row 1 picks the second institution in the
                                       ' searched list.
                                       Click(h.sprHospital, "OnCellDoubleClick", 3, 1)
                                   End If
                               Next
                           End Sub
        Try
            ' A click on the 과목 cell's drop-down button opens its list.
            Dim g = CType(r.sprHospital.Controls(0), DataGridView), b = g.GetCellDisplayRectangle(sv.Columns("과목").Index, 1, False)
            ' A point 3 pixels inside the top-right corner lands on the drop-down button, so down
            ' and up there put the cell into edit mode with its list.
            TestEnv.Mouse(g, New Drawing.Point(b.Right - 3, b.Y + 3), "OnMouseDown", "OnMouseUp")
            Dim cb = CType(g.EditingControl, ComboBox)
            cb.SelectedIndex = 1
            cb.DroppedDown = False
            ' Choosing list entry 1 writes "code name" into 과목 and the name alone into 과목명.
            Assert.Equal("0400 외과", sv.Cells(1, sv.Columns("과목").Index).Value)
            Assert.Equal("외과", sv.Cells(1, sv.Columns("과목명").Index).Value)

            ' The timer starts only now, so the combo step above runs with no dialog handling.
            t.Start()
            ' Clicking column 1 of row 2 opens the file dialog; the chosen path lands in column 0
            ' of that row.
            Click(r.sprAttachFile, "OnCellClick", 1, 2)
            Assert.Equal(picked, r.sprAttachFile.Sheets(0).Cells(2, 0).Value)

            ' Double-clicking row 1 opens the hospital picker; its choice fills 병원이름 and OID in
            ' row 1.
            Click(r.sprHospital, "OnCellDoubleClick", 0, 1)
            Assert.Equal("샘플대학교병원 1.2.410.100110.10.21111111", seen)
            Assert.Equal("샘플대학교병원", sv.Cells(1, sv.Columns("병원이름").Index).Value)
            Assert.Equal("1.2.410.100110.10.21111111", sv.Cells(1, sv.Columns("OID").Index).Value)
        Finally
            ' The timer is disposed first so it stops closing forms while the rest are torn down.
            t.Dispose()
            File.Delete(picked)
            r.Dispose()
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub management_tab_and_menu_item_clicks_reach_the_forms_code()
        Dim f As New frmHIEManagement
        f.firstSetting("")
        f.Show()
        Try
            ' The tabs are items of a ToolStrip hosted inside tabHie, so clicking an item stands
            ' in for choosing a tab.
            Dim tabs = f.tabHie.Controls.OfType(Of ToolStrip)().First()
            tabs.Items("tabHie01").PerformClick()
            Assert.True(f.cszStatus01.Visible)
            Assert.Equal("업로드", f.sprPACS.Sheets(0).ColumnHeader.Columns(5).Label)

            ' The button press opens the context menu the item below belongs to.
            f.cmdDocument03.PerformClick()
            f.cmdDocument03.ContextMenuStrip.Items("mnuDocument01").PerformClick()
            ' With no patient selected the menu item only logs this message; the assert expects it
            ' as the sole entry in MsgLog.
            Assert.Equal({"환자를 선택하세요.!!"}, MsgLog)

            tabs.Items("tabHie02").PerformClick()
            Assert.False(f.cszStatus01.Visible)
            Assert.Equal("다운로드", f.sprPACS.Sheets(0).ColumnHeader.Columns(5).Label)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
