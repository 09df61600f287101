' Stand-in for the maker's pelnodexVarSetup library: the signed-in user record the host can hand
' to frmHIEManagement (UsrR).
Namespace pelnodexVarSetup

    Public Class clsVarSetup

        Public Structure userRecord
            Dim UserID As String
            Dim UserName As String
        End Structure

    End Class

End Namespace
