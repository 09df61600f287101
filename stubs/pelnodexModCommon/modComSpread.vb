' Stand-in for the maker's grid helper module pelnodexModComSpread.modComSpread (also reached as
' cspModComSpread): SpreadSetCursor gives the form's grid controls the arrow cursor.
Imports System.Windows.Forms

Namespace pelnodexModComSpread

    Public Module modComSpread

        '=======================================================================================================================================================================
        Public Sub SpreadSetCursor(ByVal frm As Object)
            '=======================================================================================================================================================================
            ' Walks the controls recursively; grids (FarPoint.* types, found by name) get the arrow cursor.
            Dim ctl As Control = TryCast(frm, Control)
            If ctl Is Nothing Then Exit Sub
            For Each c As Control In ctl.Controls
                If (c.GetType().Namespace & "").StartsWith("FarPoint") Then c.Cursor = Cursors.Arrow
                SpreadSetCursor(c)
            Next
        End Sub

    End Module

End Namespace
