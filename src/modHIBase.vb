' Shared helpers for the health-information-exchange screens. Many lookups build a MySQL SELECT
' from escaped string parameters, run it through My_SELECT on the shared connection, and return
' trimmed text from the first row, or empty text (sometimes Nothing) when nothing matches.
' Date-bounded lookups compare fixed-width date strings against start and stop columns and sort
' newest first, so the row in force on the given day wins. wjRead fills a patient record from the
' wj/bh join, getSSN asks the remote patient service for a resident number using the settings held
' in bhR, and chartSeekFromMpiID chains that answer into a local chart lookup. The remaining
' members map codes to Korean display names or read and write FarPoint Spread cells, and they rely
' on module state (bhR, APPPATH, LoadingHwnd, PJINCHAL) being set before they run.
Option Strict Off
Option Explicit On

Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Text
Imports System.Security
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices

Imports System.Net.Dns
Imports ezHIE.HIE.IHE.MSG
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.XDSb.CUS
Imports FarPoint
Imports pelnodexModCommon.modCommon


Module modHIBase

    ''' <summary>
    ''' Window message sent by callFormUnload through SendMessage to close the window whose handle
    ''' is held in LoadingHwnd.
    ''' </summary>
    Public Const WM_CLOSE As Integer = &H10S

    ''' <summary>
    ''' Shared exchange settings; getSSN reads the certificate path, certificate password and
    ''' patient service URL from here, so it must be filled before any patient lookup.
    ''' </summary>
    Public bhR As baseHIERecord
    ''' <summary>
    ''' Module-wide patient record; wjRead fills whichever record is passed to it by reference, and
    ''' this one is available for that purpose.
    ''' </summary>
    Public wjR As pelnodexCalculateStructure.clsCalculateStructure.wjtRecord    'Structure.클래스초기화

    ''' <summary>
    ''' Declared with a String last parameter; callFormUnload passes 0 for it, which Option Strict
    ''' Off converts.
    ''' </summary>
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal Hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal IParam As String) As Integer

    ''' <summary>
    ''' Handle of a window to close on unload; zero means there is nothing to close, and
    ''' callFormUnload skips the message.
    ''' </summary>
    Public LoadingHwnd As Long
    ''' <summary>
    ''' Attending-doctor code of the logged-in user; userCheck clears it and sets it only for users
    ''' whose user_bu is "06".
    ''' </summary>
    Public PJINCHAL As String       '주치의
    ''' <summary>
    ''' Base folder for the temporary signature image, the installer and the Resources folder, and
    ''' it is passed to the login and signature components.
    ''' </summary>
    Public APPPATH As String

    '======================================================================================================================================================================="
    Public Function doctorNameSeeks(Jinchal As String, Ymd As String, Optional ByRef docLicense As String = "", Optional ByRef docTel As String = "", Optional ByRef deptCode As String = "", Optional ByRef deptSCode As String = "", Optional ByRef jinchalName As String = "") As String
        '=======================================================================================================================================================================
        '담당의사명....
        Dim SQL As String
        ' Finds the doctor row in force on Ymd: either no stop date and a start date on or before
        ' Ymd, or a stop date with Ymd between start and stop inclusive. Example: start 20200101,
        ' stop 20211231; Ymd 20210601 matches, Ymd 20220101 does not. The comparisons are string
        ' comparisons, so every date must use the same fixed-width format.
        SQL = " SELECT doctor_myung, doctor_name, doctor_meonheo, doctor_tel, doctor_kwamok, doctor_skwamok FROM doctor "
        SQL = SQL & " WHERE doctor_code = '" & sqlLiteral(Jinchal) & "' "
        SQL = SQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' ) "
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' AND doctor_jungji >= '" & sqlLiteral(Ymd) & "' )) "
        ' Newest start date first, so row 0 is the latest registration still valid on Ymd.
        SQL = SQL & " ORDER BY doctor_ymd DESC "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        ' With no match, every ByRef output is cleared as well, so the caller never keeps values
        ' left over from an earlier doctor.
        If A.Rows.Count = 0 Then
            doctorNameSeeks = ""
            docLicense = ""
            docTel = ""
            deptCode = ""
            deptSCode = ""
            jinchalName = ""
        Else
            ' Appending "" turns a DBNull column into an empty string before Trim; the same
            ' pattern is used for every column read in this module.
            doctorNameSeeks = Trim(A.Rows(0).Item("doctor_name") & "")
            docLicense = Trim(A.Rows(0).Item("doctor_meonheo") & "")
            docTel = Trim(A.Rows(0).Item("doctor_tel") & "")
            deptCode = Trim(A.Rows(0).Item("doctor_kwamok") & "")
            deptSCode = Trim(A.Rows(0).Item("doctor_skwamok") & "")
            ' Val of an empty or non-numeric subdepartment is 0, so it becomes "00"; a value such
            ' as "5" stays "5".
            If Val(deptSCode) < 1 Then deptSCode = "00"
            jinchalName = Trim(A.Rows(0).Item("doctor_myung") & "")
        End If
        ' Only drops the local reference to the table; nothing else is released here.
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function skNameSeek(skCode As String, Ymd As String, ByRef skEngName As String) As String
        '=======================================================================================================================================================================
        Dim SQL As String
        ' Codes are matched with their dots removed, so "J45.9" is looked up as "J459", and the
        ' newest row dated on or before Ymd is used.
        SQL = " SELECT sk_kormyung, sk_engmyung, sk_mansung, sk_imperfect, sk_etc1 FROM sk "
        SQL = SQL & " WHERE sk_code = '" & sqlLiteral(Replace(skCode, ".", "")) & "' "
        SQL = SQL & " AND sk_ymd <= '" & sqlLiteral(Ymd) & "' "
        SQL = SQL & " ORDER BY sk_ymd DESC "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            skNameSeek = ""
            skEngName = ""
        Else
            ' The Korean name is the return value and the English name goes out through skEngName;
            ' both are empty when no row matches.
            skNameSeek = Trim(A.Rows(0).Item("sk_kormyung") & "")
            skEngName = Trim(A.Rows(0).Item("sk_engmyung") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function brNameSeek(brCode As String) As String
        '=======================================================================================================================================================================
        '결과구분....
        Dim SQL As String
        ' Plain code-to-name lookup with no date window, so a code that has rows always resolves
        ' to the first row returned.
        SQL = "SELECT br_myung FROM br "
        SQL = SQL & " WHERE br_code = '" & sqlLiteral(brCode) & "' "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            brNameSeek = ""
        Else
            brNameSeek = Trim(A.Rows(0).Item("br_myung") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function sungNameSeek(Sungbun As String) As String
        '=======================================================================================================================================================================
        '성별....
        Dim SQL As String
        ' Plain code-to-name lookup for the sung table; an unknown code yields an empty string.
        SQL = " SELECT sung_myung FROM sung "
        SQL = SQL & " WHERE sung_code = '" & sqlLiteral(Sungbun) & "' "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            sungNameSeek = ""
        Else
            sungNameSeek = Trim(A.Rows(0).Item("sung_myung") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function accessionNumberSeek(jrAuto As Double, jyAuto As Double, Chart As String, Ymd As String) As String
        '=======================================================================================================================================================================
        Dim SQL As String
        ' The two numeric keys are concatenated as numbers without quotes, while chart and date
        ' are escaped strings; all four must match exactly.
        SQL = " SELECT ak_accessnumber FROM ak "
        SQL = SQL & " WHERE ak_jrauto = " & jrAuto & " "
        SQL = SQL & " AND ak_jyauto = " & jyAuto & " "
        SQL = SQL & " AND ak_chart = '" & sqlLiteral(Chart) & "' "
        SQL = SQL & " AND ak_ymd = '" & sqlLiteral(Ymd) & "' "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            accessionNumberSeek = ""
        Else
            accessionNumberSeek = Trim(A.Rows(0).Item("ak_accessnumber") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function readingSeek(jrAuto As Double, jyAuto As Double, Chart As String, Ymd As String, readingNumber As String, ysCode As String, Optional ByRef readingDate As String = "", Optional ByRef readingDoctor As String = "") As String
        '=======================================================================================================================================================================
        Dim SQL As String
        ' A report is identified by six keys: the two numeric keys, chart, date, reading number
        ' and ys code.
        SQL = " SELECT bre_result, bre_docname, bre_balhangymd, bre_etc2 FROM breport "
        SQL = SQL & " WHERE bre_jrauto = " & jrAuto & " "
        SQL = SQL & " AND bre_jyauto = " & jyAuto & " "
        SQL = SQL & " AND bre_chart = '" & sqlLiteral(Chart) & "' "
        SQL = SQL & " AND bre_ymd = '" & sqlLiteral(Ymd) & "' "
        SQL = SQL & " AND bre_num = '" & sqlLiteral(readingNumber) & "' "
        SQL = SQL & " AND bre_yscode = '" & sqlLiteral(ysCode) & "' "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            readingDate = ""
            readingDoctor = ""
            readingSeek = ""
        Else
            ' The reading date prefers bre_etc2 and falls back to bre_balhangymd only when
            ' bre_etc2 is blank.
            readingDate = Trim(A.Rows(0).Item("bre_etc2") & "")
            If Trim(readingDate) = "" Then readingDate = Trim(A.Rows(0).Item("bre_balhangymd") & "")
            readingDoctor = Trim(A.Rows(0).Item("bre_docname") & "")
            ' The report text is the return value; date and doctor go out through the ByRef
            ' parameters, and all three are empty when no row matches.
            readingSeek = Trim(A.Rows(0).Item("bre_result") & "")
        End If
        A = Nothing
    End Function


    '=======================================================================================================================================================================
    '=======================================================================================================================================================================
    Public Function pacsModalitySeek(mcCode As String, Ymd As String) As String
        Dim SQL As String
        ' The column is aliased "modality"; DataRow lookup by name falls back to a
        ' case-insensitive match, so reading "Modality" below finds it.
        SQL = " SELECT mc_etc1 as modality FROM mc "
        SQL = SQL & " WHERE mc_code = '" & sqlLiteral(mcCode) & "' "
        ' A code counts as active when it has no stop date or its stop date is later than Ymd, and
        ' rows with hm code '97' are excluded; with no ORDER BY, the first row the database
        ' returns is used.
        SQL = SQL & " AND ( mc_jungji = '' OR mc_jungji > '" & sqlLiteral(Ymd) & "' ) "
        SQL = SQL & " AND mc_hmcode <> '97' "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            pacsModalitySeek = ""
        Else
            pacsModalitySeek = Trim(A.Rows(0).Item("Modality") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function labindexNameSeek(labIndex As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(labIndex)
            ' Fixed display names for the three lab index codes; any other value, including
            ' blanks, yields an empty string.
            Case "01" : Return "검체"
            Case "02" : Return "병리"
            Case "03" : Return "기능"
            Case Else : Return ""
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function yCodeSeek(ysCode As String, Ymd As String) As String
        '=======================================================================================================================================================================
        '원외처방과 연관된 원내 판독소견서 관리....
        Dim SQL As String
        ' Newest jk row dated on or before Ymd supplies the linked y code.
        SQL = " SELECT jk_ycode FROM jk "
        SQL = SQL & " WHERE jk_code = '" & sqlLiteral(ysCode) & "' "
        SQL = SQL & " AND jk_ymd <= '" & sqlLiteral(Ymd) & "' "
        SQL = SQL & " ORDER BY jk_ymd DESC "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            yCodeSeek = ""
        Else
            yCodeSeek = Trim(A.Rows(0).Item("jk_ycode"))
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function employeeTelSeek(tUser As String, Ymd As String) As String
        '=======================================================================================================================================================================
        Dim SQL As String
        ' Matches the employee row whose start and end dates enclose Ymd, both bounds inclusive.
        SQL = " SELECT emp_tel FROM employee "
        SQL = SQL & " WHERE emp_userid = '" & sqlLiteral(tUser) & "' "
        SQL = SQL & " AND emp_ymd <= '" & sqlLiteral(Ymd) & "' "
        SQL = SQL & " AND emp_eymd >= '" & sqlLiteral(Ymd) & "' "
        Dim A As DataTable = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            employeeTelSeek = ""
        Else
            employeeTelSeek = Trim(A.Rows(0).Item("emp_tel") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function wjRead(ByRef Chart As String, ByRef Yuhyung As String, ByRef Ymd As String, ByRef owjR As pelnodexCalculateStructure.clsCalculateStructure.wjtRecord) As Boolean
        '=======================================================================================================================================================================
        '현재 환자의 인적사항......

        Dim A As DataTable
        ' Ibdcdc receives the default discount rate through SaupkihoNameSeek2 and is applied
        ' further down.
        Dim SQL As String
        Dim Ibdcdc As String = ""

        ' Joins patient (wj) and insurance (bh) rows on chart and takes the single newest
        ' insurance change dated on or before Ymd with the requested type. Decryptsql wraps the
        ' encrypted resident-number columns inside the query text.
        SQL = " SELECT wj_suname, " + Decryptsql("wj_jumin", "wj_jumin") + ", wj_tel, wj_post, wj_bunji, wj_gongje, wj_fymd, wj_lymd, wj_chamgo, wj_kwamok, wj_jinchal, wj_xray, wj_ibdc, wj_wedc, wj_mansung, "
        SQL += " wj_hptel, wj_email, wj_etc1, wj_etc2, wj_etc3, bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange, bh_piboname, " + Decryptsql("bh_pibojumin", "bh_pibojumin") + ", bh_jungno, bh_yuhyung, "
        SQL += " bh_jongbl, bh_upchemyung, bh_sagoymd, bh_sungkiho, bh_okymd, wj_birthday, wj_etc3, wj_etc6, wj_etc7, wj_etc8, wj_hanbang, wj_ptseq, wj_juso, wj_etc11, wj_enctype, bh_enctype, wj_sex "
        SQL += " FROM wj, bh "
        SQL += " WHERE wj_chart = bh_chart "
        SQL = SQL + " AND bh_chart = '" + sqlLiteral(Chart) + "' "
        SQL = SQL + " AND bh_chymd <= '" + sqlLiteral(Ymd) + "' "
        SQL = SQL + " AND bh_yuhyung = '" + sqlLiteral(Yuhyung) + "' "
        SQL += " ORDER BY bh_chymd DESC "
        SQL += " LIMIT 1 "

        A = My_SELECT(myCon, SQL, wsREC.DBDir)
        ' Fallback when nothing matches: drop the date and type filters, take the newest insurance
        ' row of any type, and write that type back into the caller's Yuhyung.
        If A.Rows.Count = 0 Then
            A = Nothing
            SQL = " SELECT wj_suname, " + Decryptsql("wj_jumin", "wj_jumin") + ", wj_tel, wj_post, wj_bunji, wj_gongje, wj_fymd, wj_lymd, wj_chamgo, wj_kwamok, wj_jinchal, wj_xray, wj_ibdc, wj_wedc, wj_mansung, "
            SQL += " wj_hptel, wj_email, wj_etc1, wj_etc2, wj_etc3, bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange, bh_piboname, " + Decryptsql("bh_pibojumin", "bh_pibojumin") + ", bh_jungno, bh_yuhyung, "
            SQL += " bh_jongbl, bh_upchemyung, bh_sagoymd, bh_sungkiho, bh_okymd, wj_birthday, wj_etc3, wj_etc6, wj_etc7, wj_etc8, wj_hanbang, wj_ptseq, wj_juso, wj_etc11, wj_enctype, bh_enctype, wj_sex "
            SQL += " FROM wj, bh "
            SQL += " WHERE wj_chart = bh_chart "
            SQL = SQL + " AND bh_chart = '" + sqlLiteral(Chart) + "' "
            SQL += " ORDER BY  bh_chymd DESC "
            SQL += " LIMIT 1 "

            A = My_SELECT(myCon, SQL, wsREC.DBDir)
            If A.Rows.Count = 0 Then
                ' Reached only when the chart has no joined wj/bh rows at all; the user is told
                ' and the record is left unfilled.
                Msg("인적사항이 없습니다.", vbOKOnly, 1, "진료정보교류사업")
                A = Nothing
                Return False
            Else
                Yuhyung = Trim(A.Rows(0).Item("bh_yuhyung") & "")
            End If
        End If

        ' From here on row 0 comes from whichever query succeeded, so every field reflects the
        ' same insurance row.
        owjR.Chart = Chart


        owjR.Suname = Trim(A.Rows(0).Item("wj_suname") & "")          ' 성명
        ' Each encrypted value is decoded with the encryption type stored in the same row
        ' (wj_enctype here, bh_enctype for the insured person).
        owjR.Jumin = DecryptValue(Trim(A.Rows(0).Item("wj_jumin") & ""), Trim(A.Rows(0).Item("wj_enctype") & ""))
        owjR.Gonjeno = Trim(A.Rows(0).Item("wj_gongje") & "")         '계약번호
        owjR.Chamgo = Trim(A.Rows(0).Item("wj_chamgo") & "")          '참고사항
        owjR.Yuhyung = Trim(A.Rows(0).Item("bh_yuhyung") & "")
        owjR.SaupKiho = Trim(A.Rows(0).Item("bh_saupkiho") & "")
        ' Besides returning the business name, this call sets Ibdcdc, which supplies the default
        ' discount applied below.
        owjR.Saupmyung = SaupkihoNameSeek2(myCon, owjR.SaupKiho, Ibdcdc)
        owjR.Tel = Trim(A.Rows(0).Item("wj_tel") & "")                    'wj_hphone[환자연락처]
        owjR.Post = Trim(A.Rows(0).Item("wj_post") & "")                  'wj_hpost[우편번호]
        owjR.Bunji = Trim(A.Rows(0).Item("wj_bunji") & "")                'wj_hbunji[지번]
        owjR.Fymd = Trim(A.Rows(0).Item("wj_fymd") & "")                  'wj_fymd[초진일]
        owjR.Lymd = Trim(A.Rows(0).Item("wj_lymd") & "")                  'wj_lymd[최종일]
        owjR.Jinchal = Trim(A.Rows(0).Item("wj_jinchal") & "")            'wj_jinchal[주치의]
        owjR.Xray = Trim(A.Rows(0).Item("wj_xray") & "")                  'wj_xray[약품조정적용]
        ' Val then CStr normalises the rate: "15.0" becomes "15" and "abc" or blank becomes "0";
        ' values above 100 are capped at 100.
        owjR.IbDc = CStr(Val(Trim(A.Rows(0).Item("wj_ibdc") & "")))      'wj_ibdc[입원할인율]
        If Val(owjR.IbDc) > 100 Then owjR.IbDc = 100
        owjR.WeDc = CStr(Val(Trim(A.Rows(0).Item("wj_wedc") & ""))) 'wj_wedc[외래할인율]
        If Val(owjR.WeDc) > 100 Then owjR.WeDc = 100

        ' A positive default rate fills only rates that are still "0". Example: Ibdcdc "10",
        ' wj_ibdc blank gives IbDc "10", while a WeDc of "5" stays "5".
        If Val(Ibdcdc) > 0 Then
            '할인기본율.....
            If Trim(owjR.IbDc) = "0" Then owjR.IbDc = Ibdcdc
            If Trim(owjR.WeDc) = "0" Then owjR.WeDc = Ibdcdc
        End If

        owjR.Wj3 = Trim(A.Rows(0).Item("wj_etc1") & "")                 '환자Q/R(DataWay QR)
        owjR.Mansung = Trim(A.Rows(0).Item("wj_mansung") & "")             '계열
        'EMR에사용 계열 1:내과 / 2:정형외과 / 3:종합검진
        If Not (Trim(owjR.Mansung) = "0" Or Trim(owjR.Mansung) = "1" Or Trim(owjR.Mansung) = "2" Or Trim(owjR.Mansung) = "3") Then owjR.Mansung = "1"

        owjR.Kwamok = Trim(A.Rows(0).Item("wj_kwamok") & "")           '과목[진료과목]
        owjR.Chymd = Trim(A.Rows(0).Item("bh_chymd") & "")
        owjR.Kwange = Trim(A.Rows(0).Item("bh_kwange") & "")
        owjR.Piboname = Trim(A.Rows(0).Item("bh_piboname") & "")
        owjR.Pibojumin = DecryptValue(Trim(A.Rows(0).Item("bh_pibojumin") & ""), Trim(A.Rows(0).Item("bh_enctype") & ""))
        owjR.Jungno = Trim(A.Rows(0).Item("bh_jungno") & "")
        owjR.Jongbl = Trim(A.Rows(0).Item("bh_jongbl") & "")
        owjR.Upchemyung = Trim(A.Rows(0).Item("bh_upchemyung") & "")       '업체명
        owjR.Upchemyung = Trim(A.Rows(0).Item("bh_upchemyung") & "")       '업체명
        owjR.Sagoymd = Trim(A.Rows(0).Item("bh_sagoymd") & "")
        owjR.Sungkiho = Trim(A.Rows(0).Item("bh_sungkiho") & "")
        owjR.Okymd = Trim(A.Rows(0).Item("bh_okymd") & "")
        owjR.Wj4 = Trim(A.Rows(0).Item("wj_hptel") & "")                    ' 전화번호

        owjR.Sex = Trim(A.Rows(0).Item("wj_sex") & "")                        ' 성별
        owjR.BirthDay = Trim(A.Rows(0).Item("wj_birthday") & "")               ' 생년월일

        owjR.Wj9 = Trim(A.Rows(0).Item("wj_etc3") & "")                     '처방약
        owjR.Wj10 = Trim(A.Rows(0).Item("wj_etc6") & "")                    '처방전
        owjR.Wj11 = Trim(A.Rows(0).Item("wj_etc7") & "")                    '기간
        ' wj_etc8 packs a one-character admission flag followed by a reason, so "2abc" gives Wj12
        ' "2" and Wj13 "abc".
        owjR.Wj12 = Microsoft.VisualBasic.Left(Trim(A.Rows(0).Item("wj_etc8") & ""), 1)  '입퇴원구분
        owjR.Wj13 = Trim(Microsoft.VisualBasic.Mid(Trim(A.Rows(0).Item("wj_etc8") & ""), 2))      '퇴원사유
        'wj_etc8
        If (Trim(owjR.Wj12) < "1" Or Trim(owjR.Wj12) > "9") And UCase(owjR.Wj12) <> "S" Then owjR.Wj12 = 0

        ' For type "05" the value read from bh_okymd is copied into SisulKiho.
        If Trim(owjR.Yuhyung) = "05" Then owjR.SisulKiho = owjR.Okymd

        owjR.Wj14 = Trim(A.Rows(0).Item("wj_hanbang") & "")                'wj_hanbang[한방]
        owjR.Wj15 = Trim(A.Rows(0).Item("wj_juso") & "")                   'wj_hjuso
        owjR.Wj25 = Trim(A.Rows(0).Item("wj_etc11") & "")                  'wj_etc11[가/수술]
        ' Only 1 or 2 survive; anything else, including blank, becomes 0.
        If Val(owjR.Wj25) < 1 Or Val(owjR.Wj25) > 2 Then owjR.Wj25 = 0

        A = Nothing
        Return True
    End Function

    '=======================================================================================================================================================================
    Public Function relationNameSeek(Kwange As String) As String
        '=======================================================================================================================================================================
        '관계....
        Dim nKwange As String
        ' Val maps 1 to code 0, 2 to 4 to code 1, and everything else (blank included, since
        ' Val("") is 0) to code 3. The result is the code, two spaces and its name, e.g. "3" gives
        ' "1  가족".
        Select Case Val(Kwange)
            Case 1 : nKwange = 0        '본인
            Case 2, 3, 4 : nKwange = 1  '배우자,자,모
            Case Else : nKwange = 3
        End Select
        relationNameSeek = nKwange & "  " & relationTypeNameSeek(nKwange)
    End Function

    '=======================================================================================================================================================================
    Public Function hospitalClassNameSeek(hospitalClass As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(hospitalClass)
            ' Hospital class codes to display names; unknown codes give an empty string.
            Case "C001" : Return "상급종합병원"
            Case "C002" : Return "종합병원"
            Case "C003" : Return "병원"
            Case "C004" : Return "의원"
            Case "C005" : Return "보건소"
            Case Else : Return ""
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function relationTypeNameSeek(relationType As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(relationType)
            ' Unknown relation types return Nothing rather than an empty string, so callers
            ' concatenating the result get empty text, but a direct comparison with "" can behave
            ' differently.
            Case "0" : Return "본인"
            Case "1" : Return "가족"
            Case "2" : Return "법정대리인"
            Case "3" : Return "기타"
            Case Else : Return Nothing
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function policyTypeNameSeek(policyType As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(policyType)
            ' Only types "2" and "3" have names; every other value returns Nothing.
            Case "2" : Return "전체절회"
            Case "3" : Return "부분철회"
            Case Else : Return Nothing
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function roleTypeNameSeek(relationType As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(relationType)
            ' Anything other than "1" or "2", including blank, is treated as the patient.
            Case "1" : Return "보호자"
            Case "2" : Return "의료인"
            Case Else : Return "환자"
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function docTypeNameSeek(docType As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(docType)
            ' Exchange document type codes to Korean document names; unlisted codes return
            ' Nothing.
            Case "57133-1" : Return "진료의뢰서"
            Case "11488-4" : Return "진료회신서"
            Case "18761-7" : Return "진료회송서"
            Case "34133-9" : Return "진료기록요약지"
            Case "18748-4" : Return "판독소견서"
            Case "51846-4" : Return "전원소견서"
            Case Else : Return Nothing
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function taskValueNameSeek(taskValue As String) As String
        '=======================================================================================================================================================================
        Select Case UCase(taskValue)
            ' Upper-casing makes the task match case-insensitive, so "request" and "Request" both
            ' map.
            Case "REQUEST" : Return "의뢰"
            Case "SCHEDULE" : Return "예약"
            Case "PERFORM" : Return "진료"
            Case "TRANSFER" : Return "회송"
            Case Else : Return Nothing
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function taskStatusNameSeek(taskValue As String, taskStatus As String) As String
        '=======================================================================================================================================================================
        Select Case UCase(taskValue)
            ' The same status word means different things per task; for example COMPLETED under
            ' SCHEDULE is a finished booking but under TRANSFER a sent transfer letter. Unlisted
            ' task/status pairs return Nothing.
            Case "REQUEST"
                Select Case UCase(taskStatus)
                    Case "COMPLETED" : Return "의뢰서전송"
                    Case "CONFIRMED" : Return "의뢰서확인"
                    Case "FAILED" : Return "의뢰서전송실패"
                    Case "DEPRECATED" : Return "의뢰서전송취소"
                    Case Else : Return Nothing
                End Select
            Case "SCHEDULE"
                Select Case UCase(taskStatus)
                    Case "COMPLETED" : Return "예약완료"
                    Case "FAILED" : Return "예약취소"
                    Case Else : Return Nothing
                End Select
            Case "PERFORM"
                Select Case UCase(taskStatus)
                    Case "IN_PROGRESS" : Return "환자진료진행중"
                    Case "IN_PROGRESS_WITH_REPLY" : Return "회신서전송"
                    Case "IN_PROGRESS_WITH_REPLY_CONFIRMED" : Return "회신서확인"
                    Case Else : Return Nothing
                End Select
            Case "TRANSFER"
                Select Case UCase(taskStatus)
                    Case "COMPLETED" : Return "회송서전송"
                    Case "CONFIRMED" : Return "회송서확인"
                    Case "VISITED" : Return "회송환자방문"
                    Case "DEPRECATED" : Return "회송서전송취소"
                    Case Else : Return Nothing
                End Select
            Case Else : Return Nothing
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Function isHpPhoneNumber(phoneNumber As String) As Boolean
        '=======================================================================================================================================================================
        'hp 번호 정합성 확인....
        If IsNumeric(phoneNumber) = False Then Return False
        ' Accepts numeric strings of 10 or 11 characters with a listed mobile prefix:
        ' "01012345678" passes, while "0212345678" fails on its prefix "021".
        If Len(phoneNumber) < 10 Or Len(phoneNumber) > 11 Then Return False
        Dim headl As String = Microsoft.VisualBasic.Left(phoneNumber, 3)
        If headl = "010" OrElse headl = "011" OrElse headl = "016" OrElse headl = "017" OrElse headl = "018" OrElse headl = "019" Then
            Return True
        Else
            Return False
        End If
    End Function


    '=======================================================================================================================================================================
    Public Sub spreadSeek(sprObj As Object, Sheet As Integer, seekcode As String, Optional ByVal tRow As Integer = 0, Optional ByVal col As String = "")
        '=======================================================================================================================================================================
        Dim nRow As Integer
        ' Late-bound on an Object sheet; col names the column to search and tRow is not read. The
        ' first row whose cell text contains the trimmed seek code becomes active and is scrolled
        ' into view.
        Dim Bfind As Boolean
        Dim firRow As Integer
        With sprObj.Sheets(Sheet)
            Bfind = False
            For nRow = 0 To .RowCount - 1
                ' Substring match, so "123" also finds "A1234"; an empty seek code matches the
                ' first row because every string contains "".
                If Trim((.Cells(nRow, .Columns(col).Index).value & "").Contains(Trim(seekcode))) Then
                    Bfind = True
                    firRow = nRow
                    Exit For
                End If
            Next
            If Bfind Then
                ' The active cell is placed in column 1 of the found row, whichever column was
                ' searched.
                .SetActiveCell(firRow, 1)
                ' Scrolls viewport 0 as little as needed to bring the found row into view.
                sprObj.ShowRow(0, firRow, FarPoint.Win.Spread.VerticalPosition.Nearest)
            End If
        End With
    End Sub


    '=======================================================================================================================================================================
    Public Function EMRSignRequests(ByRef signFile As String) As Boolean
        '=======================================================================================================================================================================
        '사인전송....

        signFile = APPPATH & "\tmp\emrsign.jpg"
        ' Any old image is deleted first, so a file found at this path afterwards can only have
        ' come from this request.
        If Dir(signFile) <> "" Then Kill(signFile)
        ' The signature component is loaded by DLL and class name at run time; its Boolean result
        ' is returned and signFile already holds the image path.
        EMRSignRequests = DllReflection("pelnodexEMRAuth.dll", "clsEMRAuth").EMRSignRequest(signFile, APPPATH)

    End Function

    '=======================================================================================================================================================================
    Public Function getSSN(mpiID As String, Optional ByRef SSN As String = "") As Boolean
        '=======================================================================================================================================================================
        '환자정보 반환....
        Try
            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
            '환자정보 요청전문
            '<Request>
            '	<Sender>SENDER_ID</Sender>
            ' 	<Receiver>CPX_ID</Receiver>
            ' 	<Task>GetSSN</Task>
            ' 	<TaskCode>N0002</TaskCode>
            '	<Content>
            ' 	        <Paramaters>
            '               <MPIId>환자id</MPIId>
            '		</Paramaters>
            '	</Content>
            '</Request>
            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

            Dim patientReq As New PatientInfoService(bhR.senderCertificatePath, bhR.certPassword, bhR.urlPIXManagerService)
            ' The service is built from the bhR settings, so bhR must be populated first; the
            ' request carries the MPI id and the caller information from setClientInfo.
            Dim request As New GetSSNRequestObject
            request.MPIId = mpiID
            request.ReqInfo = setClientInfo() '호출정보 셋팅
            patientReq.ReqModel = request
            patientReq.GetSSN()
            ' The service's response is passed back as the resident number; any exception along
            ' the way is shown to the user and turns into False.
            SSN = patientReq.RespModel  'MPIId 에 대한 ssn : 여기에 전달
            Return True
        Catch e As Exception
            MessageBox.Show("에러: " & e.ToString)
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Private Function chartSeekFromJumin(Jumin As String) As String
        '=======================================================================================================================================================================
        Dim A As DataTable
        Dim SQL As String
        SQL = " SELECT wj_chart FROM wj "
        ' The resident number is passed through Encryptsql rather than quoted, so it is compared
        ' against the stored encrypted column; the first matching chart is returned, and when none
        ' exists the user is warned and "" is returned.
        SQL = SQL & " WHERE wj_jumin = " + Encryptsql(Jumin) + " "
        A = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            chartSeekFromJumin = ""
            Msg("병원에는 선택된 환자의 주민번호로 등록된 차트가 없습니다.!!", vbOKOnly, 1, "진료정보교류사업")
        Else
            chartSeekFromJumin = Trim(A.Rows(0).Item("wj_chart") & "")
        End If
        A = Nothing
        Return chartSeekFromJumin
    End Function

    '=======================================================================================================================================================================
    Public Function chartSeekFromMpiID(mpiID As String, Optional ByVal notMessage As Boolean = False) As String
        '=======================================================================================================================================================================
        Dim Jumin As String = ""
        ' notMessage silences only the warning about the remote lookup; a missing local chart
        ' still shows chartSeekFromJumin's own message.
        If getSSN(mpiID, Jumin) = False Then
            If notMessage = False Then
                Msg("선택된 환자는 진료정보교류사업에서 주민번호를 확인할 수 없습니다.!!", vbOKOnly, 1, "진료정보교류사업")
            End If
            Return ""
        End If

        Return chartSeekFromJumin(Jumin)

    End Function


    '=======================================================================================================================================================================
    Public Function installcheck() As Boolean
        '=======================================================================================================================================================================
        Dim installPrgFile As String = APPPATH & "\installProgram\진료정보교류사업(eClick)_20220708.exe"
        ' The installer file must exist or the check fails; an existing Resources folder counts as
        ' already installed and returns True without launching anything.
        If Dir(installPrgFile) = "" Then
            Msg("진료정보교류사업 설치프로그램이 없습니다.!!" & vbCrLf & vbCrLf & "업데이트를 확인하세요.!!", vbOKOnly, 1, "진료정보교류사업")
            Return False
        End If

        If Dir(APPPATH & "\Resources", FileAttribute.Directory) <> "" Then
            Return True
        End If

        ' Otherwise the installer is launched and True is returned straight away.
        ProcessStart(installPrgFile, False)      '설치프로그램실행.....

        Return True

    End Function

    '=======================================================================================================================================================================
    Public Function Base64Decode(ByVal encValue As String) As String
        '=======================================================================================================================================================================
        Dim decValue As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(encValue))
        Return decValue
    End Function


    '=======================================================================================================================================================================
    Public Function jinchalSaupSeek(Jinchal As String, Ymd As String) As String
        '=======================================================================================================================================================================
        Dim A As DataTable
        ' Same validity window and newest-first order as doctorNameSeeks, returning only the
        ' doctor's saup value.
        Dim SQL = " SELECT doctor_saup FROM doctor "
        SQL = SQL & " WHERE doctor_code = '" & sqlLiteral(Jinchal) & "' "
        SQL = SQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' ) "
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' AND doctor_jungji >= '" & sqlLiteral(Ymd) & "' )) "
        SQL = SQL & " ORDER BY doctor_ymd DESC "
        A = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            jinchalSaupSeek = ""
        Else
            jinchalSaupSeek = Trim(A.Rows(0).Item("doctor_saup") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Function jinchalnameSeek(jinchal As String, Ymd As String) As String
        '=======================================================================================================================================================================
        Dim A As DataTable
        ' Same validity window as doctorNameSeeks, returning only doctor_myung.
        Dim SQL = " SELECT doctor_myung FROM doctor "
        SQL = SQL & " WHERE doctor_code = '" & sqlLiteral(jinchal) & "' "
        SQL = SQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' ) "
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' AND doctor_jungji >= '" & sqlLiteral(Ymd) & "' )) "
        SQL = SQL & " ORDER BY doctor_ymd DESC "
        A = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            jinchalnameSeek = ""
        Else
            jinchalnameSeek = Trim(A.Rows(0).Item("doctor_myung") & "")
        End If
        A = Nothing
    End Function


    '=======================================================================================================================================================================
    Public Function injukRead(Chart As String, Optional ByRef Suname As String = "", Optional ByRef Sex As String = "", Optional ByRef Age As String = "", Optional ByRef birthDay As String = "") As Boolean
        '=======================================================================================================================================================================
        Dim A As DataTable
        Dim SQL As String

        ' Reads basic demographics by chart with no date filter; all outputs are cleared and False
        ' is returned when the chart is unknown.
        SQL = " SELECT * FROM wj "
        SQL = SQL & " WHERE wj_chart = '" & sqlLiteral(Chart) & "' "
        A = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            Suname = ""
            Sex = ""
            Age = ""
            birthDay = ""
            A = Nothing
            Return False
        Else
            Suname = Trim(A.Rows(0).Item("wj_suname") & "")
            Sex = Trim(A.Rows(0).Item("wj_sex") & "")
            birthDay = Trim(A.Rows(0).Item("wj_birthday") & "")
            ' Age is derived from today's date in yyyyMMdd form and the stored birthday; the first
            ' three characters of AgeCalculate's result go through Val, so only a leading number
            ' is kept.
            Age = CStr(Val(Microsoft.VisualBasic.Left(AgeCalculate(Format(DateTime.Now, "yyyyMMdd"), birthDay), 3)))
            A = Nothing
        End If
        Return True
    End Function

    '=======================================================================================================================================================================
    Public Sub callFormUnload()
        '=======================================================================================================================================================================
        If LoadingHwnd <> 0 Then
            '왼쪽폼...
            SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)
        End If
    End Sub

    '=======================================================================================================================================================================
    Public Function userLogin1(tUser As String, nProgram As String) As Boolean
        '=======================================================================================================================================================================
        DllReflection("pelnodexLogin.dll", "clsLogin").LogShow(WSREC, nProgram, myCon, APPPATH)
        ' The login form runs first and success is judged solely by whether USERNAME is non-blank
        ' afterwards.
        If Trim(USERNAME) = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    '=======================================================================================================================================================================
    Public Function userCheck() As Boolean
        '=======================================================================================================================================================================
        Dim A As DataTable
        Dim SQL As String

        ' Confirms the logged-in USERNAME exists in member; an unknown id shows a warning and
        ' returns False.
        SQL = " SELECT * FROM member "
        SQL = SQL & " WHERE user_id = '" & sqlLiteral(USERNAME) & "' "
        A = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            A = Nothing
            Msg("미등록된 사용자 아이디 입니다.!!", vbOKOnly, 1, "진료정보교류사업")
            Return False
        Else
            PJINCHAL = ""
            ' PJINCHAL was cleared just above, so only a user whose user_bu is "06" leaves with an
            ' attending-doctor code.
            If Trim(A.Rows(0).Item("user_bu") & "") = "06" Then PJINCHAL = Trim(A.Rows(0).Item("user_jinchal") & "")
            A = Nothing
        End If

        Return True

    End Function

    '=======================================================================================================================================================================
    Public Function saupCheck(Ymd As String) As String
        '=======================================================================================================================================================================
        Dim A As DataTable
        Dim SQL As String

        ' Looks across every doctor valid on Ymd whose subject code sorts below '80' as a string
        ' ("79" passes, "80" does not) and returns the smallest saup value in ascending order.
        SQL = " SELECT doctor_saup FROM doctor "
        SQL = SQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' ) "
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & sqlLiteral(Ymd) & "' AND doctor_jungji >= '" & sqlLiteral(Ymd) & "' )) "
        SQL = SQL & " AND doctor_kwamok < '80' "
        SQL = SQL & " ORDER BY doctor_saup ASC "
        A = My_SELECT(myCon, SQL, wsREC.DBDir)
        If A.Rows.Count = 0 Then
            saupCheck = ""
        Else
            saupCheck = Trim(A.Rows(0).Item("doctor_saup") & "")
        End If
        A = Nothing
    End Function

    '=======================================================================================================================================================================
    Public Sub spreadOptionSetFromTag(sprForm As FarPoint.Win.Spread.FpSpread, nSheet As Integer, tagName As String, checkValue As Integer)
        '=======================================================================================================================================================================
        sprForm.Sheets(nSheet).GetCellFromTag(Nothing, tagName).Value = checkValue
    End Sub
    ''' <summary>
    ''' Cells are found by tag through GetCellFromTag, searching from the sheet start; the value is
    ''' converted to Integer by Option Strict Off.
    ''' </summary>
    Public Function spreadOptionSeekFromTag(sprForm As FarPoint.Win.Spread.FpSpread, nSheet As Integer, tagName As String) As Integer
        '=======================================================================================================================================================================
        Return sprForm.Sheets(nSheet).GetCellFromTag(Nothing, tagName).Value
    End Function

    '=======================================================================================================================================================================
    Public Sub spreadCheckSetFromTag(sprForm As FarPoint.Win.Spread.FpSpread, nSheet As Integer, tagName As String, checkValue As Boolean)
        '=======================================================================================================================================================================
        sprForm.Sheets(nSheet).GetCellFromTag(Nothing, tagName).Value = checkValue
    End Sub
    ''' <summary>
    ''' Same tag lookup as above, with the cell value converted to Boolean on return.
    ''' </summary>
    Public Function spreadCheckSeekFromTag(sprForm As FarPoint.Win.Spread.FpSpread, nSheet As Integer, tagName As String) As Boolean
        '=======================================================================================================================================================================
        Return sprForm.Sheets(nSheet).GetCellFromTag(Nothing, tagName).Value
    End Function

    '=======================================================================================================================================================================
    Public Sub spreadValueSetFromTag(sprForm As FarPoint.Win.Spread.FpSpread, nSheet As Integer, tagName As String, cellValue As String)
        '=======================================================================================================================================================================
        sprForm.Sheets(nSheet).GetCellFromTag(Nothing, tagName).Value = cellValue
    End Sub
    ''' <summary>
    ''' Same tag lookup as above, with the cell value converted to String on return.
    ''' </summary>
    Public Function spreadValueSeekFromTag(sprForm As FarPoint.Win.Spread.FpSpread, nSheet As Integer, tagName As String) As String
        '=======================================================================================================================================================================
        Return sprForm.Sheets(nSheet).GetCellFromTag(Nothing, tagName).Value
    End Function

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string before escaping, so the value can sit inside
    ''' the single-quoted literals built above; the numeric keys are never passed through here.
    ''' </summary>
    Private Function sqlLiteral(value As String) As String
        Return MySqlHelper.EscapeString(value & "")
    End Function

End Module
