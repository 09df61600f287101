Imports pelnodexModCommon.modCommon
Imports garbeRix.modHIBase

''' <summary>The lookups and checks of modHIBase, as the program calls them, against MariaDB.</summary>
Public Class FoundationTests
    Public Sub New()
        TestEnv.Ready()
    End Sub

    <Fact>
    Public Sub doctorNameSeeks_keeps_both_bounds_and_the_newest_start()
        TestEnv.Exec("DELETE FROM doctor WHERE doctor_code IN ('90','91')")
        ' Doctor 90 has a closed row from 20200101 and an open-ended row from 20200601; doctor 91
        ' has one row closed at 20201231.
        TestEnv.Exec("INSERT INTO doctor (doctor_code, doctor_ymd, doctor_jungji, doctor_name, doctor_meonheo, doctor_kwamok, doctor_skwamok, doctor_saup) VALUES " &
                     "('90','20200101','20201231','구전','111','01','','1'), ('90','20200601','','구후','222','02','05','1'), ('91','20200101','20201231','구일','333','03','','1')")
        Dim lic As String = "", tel As String = "", dept As String = "", sub1 As String = "", room As String = ""
        ' On 20200101 only the first row of 90 is in force; its blank sub-department comes back as
        ' "00".
        Assert.Equal("구전", doctorNameSeeks("90", "20200101", lic, tel, dept, sub1, room))
        Assert.Equal("00", sub1)
        ' On 20200701 both rows of 90 are in force, and the one with the later start (20200601)
        ' wins.
        Assert.Equal("구후", doctorNameSeeks("90", "20200701", lic, tel, dept, sub1, room))
        Assert.Equal("222", lic)
        Assert.Equal("05", sub1)
        ' The end date is inclusive: 20201231 still finds 91.
        Assert.Equal("구일", doctorNameSeeks("91", "20201231"))
        ' After the end date the name is "" and every output is cleared, not left from the
        ' previous call.
        Assert.Equal("", doctorNameSeeks("91", "20210101", lic, tel, dept, sub1, room))
        Assert.Equal("", lic & tel & dept & sub1 & room)
        TestEnv.Exec("DELETE FROM doctor WHERE doctor_code IN ('90','91')")
    End Sub

    <Fact>
    Public Sub wjRead_falls_back_to_the_newest_insurance_row_and_clamps()
        TestEnv.Exec("DELETE FROM bh WHERE bh_chart = '00000091'")
        ' The wj row carries out-of-range values (120, "x", "7") so the clamping can be checked.
        TestEnv.Exec("REPLACE INTO wj (wj_chart, wj_suname, wj_jumin, wj_ibdc, wj_wedc, wj_mansung, wj_etc8, wj_etc11) VALUES ('00000091', '폴백', " & Encryptsql("9001011234567") & ", '120', 'x', '7', 'x', '3')")
        TestEnv.Exec("INSERT INTO bh (bh_chart, bh_yuhyung, bh_chymd, bh_okymd) VALUES ('00000091','02','20190101',''), ('00000091','05','20300101','77777')")
        Dim rec As New pelnodexCalculateStructure.clsCalculateStructure.wjtRecord
        Dim yuhyung As String = "01"
        ' No type 01 row exists, so wjRead falls back to the row with the later bh_chymd, type 05,
        ' even though it starts after the asked date, and hands its type back in yuhyung.
        Assert.True(wjRead("00000091", yuhyung, "20250101", rec))
        Assert.Equal("05", yuhyung)
        ' The resident number is stored encrypted and comes back in plain text.
        Assert.Equal("9001011234567", rec.Jumin)
        ' 120 is clamped to 100, the non-numeric "x" becomes 0, and 7 becomes 1.
        Assert.Equal("100", CStr(rec.IbDc))
        Assert.Equal("0", rec.WeDc)
        Assert.Equal("1", rec.Mansung)
        Assert.Equal("0", CStr(rec.Wj12))
        Assert.Equal("0", CStr(rec.Wj25))
        ' SisulKiho is taken from the chosen 05 row.
        Assert.Equal("77777", rec.SisulKiho)

        yuhyung = "02"
        ' A type that exists picks its own row, here the 02 row with its start date.
        Assert.True(wjRead("00000091", yuhyung, "20250101", rec))
        Assert.Equal("20190101", rec.Chymd)
        Assert.False(wjRead("99999999", yuhyung, "20250101", rec))
        TestEnv.Exec("DELETE FROM bh WHERE bh_chart = '00000091'")
        TestEnv.Exec("DELETE FROM wj WHERE wj_chart = '00000091'")
    End Sub

    <Fact>
    Public Sub a_resident_number_stored_encrypted_is_found_from_the_exchange_MPI_id()
        Dim ssn As String = "8001011234567"
        ' The patient is registered with the exchange's PIX service; the returned MPI ID must lead
        ' back to chart 00000001, whose resident number is stored encrypted.
        Dim mpi As String = New ezHIE.HIE.IHE.MSG.PatientInfoService(bhR.senderCertificatePath, bhR.certPassword, bhR.urlPIXManagerService).AddPatient(ssn, "홍길동", "M", "19800101", True)
        Assert.Equal("00000001", chartSeekFromMpiID(mpi))
        Assert.Equal("", chartSeekFromMpiID("MPI-unknown", True))
    End Sub

    <Fact>
    Public Sub userCheck_sets_the_doctor_room_only_for_a_doctor()
        ' A doctor login sets PJINCHAL to the doctor's room, a nurse login clears it, and an
        ' unknown login returns False, leaves it unchanged and logs the message.
        USERNAME = "admin"
        PJINCHAL = "x"
        Assert.True(userCheck())
        Assert.Equal("01", PJINCHAL)
        USERNAME = "nurse1"
        Assert.True(userCheck())
        Assert.Equal("", PJINCHAL)
        USERNAME = "nobody"
        PJINCHAL = "keep"
        Assert.False(userCheck())
        Assert.Equal("keep", PJINCHAL)
        Assert.Contains("미등록된 사용자 아이디 입니다.!!", MsgLog)
    End Sub

    <Fact>
    Public Sub relationNameSeek_maps_codes_to_relation_groups()
        ' Codes map to groups (1 to 0, 3 to 1, 9 and anything unrecognised to 3); the text is the
        ' group code, two spaces, then the group name.
        Assert.Equal("0  " & relationTypeNameSeek("0"), relationNameSeek("1"))
        Assert.Equal("1  " & relationTypeNameSeek("1"), relationNameSeek("3"))
        Assert.Equal("3  " & relationTypeNameSeek("3"), relationNameSeek("9"))
        Assert.Equal("3  " & relationTypeNameSeek("3"), relationNameSeek("x"))
    End Sub

    <Fact>
    Public Sub taskStatusNameSeek_reads_the_status_per_task()
        ' Task and status match case-insensitively; a pair with no mapping gives Nothing.
        Assert.Equal("의뢰서전송", taskStatusNameSeek("request", "completed"))
        Assert.Equal("예약완료", taskStatusNameSeek("SCHEDULE", "COMPLETED"))
        Assert.Equal("예약취소", taskStatusNameSeek("SCHEDULE", "FAILED"))
        Assert.Equal("회신서전송", taskStatusNameSeek("PERFORM", "IN_PROGRESS_WITH_REPLY"))
        Assert.Equal("회송환자방문", taskStatusNameSeek("TRANSFER", "VISITED"))
        Assert.Null(taskStatusNameSeek("SCHEDULE", "CONFIRMED"))
        Assert.Null(taskStatusNameSeek("REQUEST_SCHEDULE", "COMPLETED"))
    End Sub

    <Fact>
    Public Sub isHpPhoneNumber_takes_only_mobile_numbers_of_plain_digits()
        ' Eleven digits with 010 and ten digits with 019 pass; hyphens, a 02 landline, nine digits
        ' and twelve digits fail.
        Assert.True(isHpPhoneNumber("01012345678"))
        Assert.True(isHpPhoneNumber("0191234567"))
        Assert.False(isHpPhoneNumber("010-1234-5678"))
        Assert.False(isHpPhoneNumber("0212345678"))
        Assert.False(isHpPhoneNumber("010123456"))
        Assert.False(isHpPhoneNumber("010123456789"))
    End Sub
End Class
