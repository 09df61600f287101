' Stand-in for the maker's pelnodexCalculateStructure library: the patient record wjtRecord that
' modHIBase.wjRead fills (patient, insurance and flag fields, all text).
Namespace pelnodexCalculateStructure

    Public Class clsCalculateStructure

        Public Structure wjtRecord
            Dim Chart As String
            Dim Suname As String
            Dim Jumin As String
            Dim Gonjeno As String
            Dim Chamgo As String
            Dim Yuhyung As String
            Dim SaupKiho As String
            Dim Saupmyung As String
            Dim Tel As String
            Dim Post As String
            Dim Bunji As String
            Dim Fymd As String
            Dim Lymd As String
            Dim Jinchal As String
            Dim Xray As String
            Dim IbDc As String
            Dim WeDc As String
            Dim Wj3 As String
            Dim Mansung As String
            Dim Kwamok As String
            Dim Chymd As String
            Dim Kwange As String
            Dim Piboname As String
            Dim Pibojumin As String
            Dim Jungno As String
            Dim Jongbl As String
            Dim Upchemyung As String
            Dim Sagoymd As String
            Dim Sungkiho As String
            Dim Okymd As String
            Dim Wj4 As String
            Dim Sex As String
            Dim BirthDay As String
            Dim Wj9 As String
            Dim Wj10 As String
            Dim Wj11 As String
            Dim Wj12 As String
            Dim Wj13 As String
            Dim SisulKiho As String
            Dim Wj14 As String
            Dim Wj15 As String
            Dim Wj25 As String
        End Structure

    End Class

End Namespace
