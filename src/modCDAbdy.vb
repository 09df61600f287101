Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports pelnodexModCommon.modCommon

''' <summary>
''' CDA header builders (the first argument is the 1-element CDAObject array of the callers) and generateCDA, which
''' shows a document through a stylesheet without sending it.
''' </summary>
Module modCDAbdy

    '=======================================================================================================================================================================
    Public Sub documentInformationInsert(dto() As CDAObject, documentTypeOID As String, organizationID As String, Ymd As String, hosKiho As String, isTransitionProject As Boolean)
        '=======================================================================================================================================================================
        ' The request number is hosKiho & Ymd & the sequence lastNumberSeek shows for that type and date.
        Dim seqNo As String = Format(Val(lastNumberSeek(documentTypeOID, Ymd, hosKiho, isTransitionProject)), "0000")
        ' An OID outside the mapping gives an empty class code, which is stored as it is; the
        ' title below still goes through docTitleSeek, which handles the two consent OIDs itself.
        Dim classCode As String = docClassCodeSeek(documentTypeOID)

        ' Val turns the looked-up sequence into a number, and the "0000" format pads it to at
        ' least four digits. A sequence of 7 gives 0007, an empty or non-numeric result gives
        ' 0000, and 12345 stays at five digits. With hosKiho H and Ymd Y the request number is H &
        ' Y & 0007. Trim(x & "") turns a Nothing argument into an empty part instead of failing.
        ' CreationTime is the local clock as 14 digits on a 24-hour clock. dto(0) must already
        ' exist, and a second call replaces the whole DocumentInformation object.
        dto(0).DocumentInformation = New DocumentInformationObject With {
            .RequestNumber = Trim(hosKiho & "") & Trim(Ymd & "") & seqNo,
            .DocumentTypeOID = Trim(documentTypeOID & ""),
            .ClassCode = classCode,
            .Title = docTitleSeek(documentTypeOID),
            .CreationTime = Format(Now, "yyyyMMddHHmmss"),
            .OrganizationOID = Trim(organizationID & "")
        }
    End Sub

    '=======================================================================================================================================================================
    Private Function docClassCodeSeek(documentTypeOID As String) As String
        '=======================================================================================================================================================================
        ' Document type OID → LOINC class code (the codes the lists and docTypeNameSeek use).
        Select Case Trim(documentTypeOID)
            ' Matching is on the trimmed OID, so surrounding spaces do not matter; a Nothing
            ' argument trims to an empty string and falls to Case Else.
            Case "1.2.410.100110.40.2.1.1" : Return "57133-1"
            Case "1.2.410.100110.40.2.1.2" : Return "18761-7"
            Case "1.2.410.100110.40.2.1.3" : Return "11488-4"
            Case "1.2.410.100110.40.2.1.4" : Return "34133-9"
            Case "1.2.410.100110.40.2.1.5" : Return "18748-4"
            Case "1.2.410.100110.40.2.1.6" : Return "51846-4"
            ' Both consent-form OIDs share one class code, so the class code alone cannot tell a
            ' consent from its withdrawal; docTitleSeek checks these two OIDs first for that
            ' reason.
            Case "1.2.410.100110.40.2.2.1.1", "1.2.410.100110.40.2.2.1.2" : Return "57016-8"
            ' Callers get an empty string, never Nothing, for a type outside the list.
            Case Else : Return ""
        End Select
    End Function

    '=======================================================================================================================================================================
    Private Function docTitleSeek(documentTypeOID As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(documentTypeOID)
            ' The two consent OIDs get fixed titles here because they share a class code, and the
            ' fallback lookup would give both the same name.
            Case "1.2.410.100110.40.2.2.1.1" : Return "동의서"
            Case "1.2.410.100110.40.2.2.1.2" : Return "동의철회서"
            ' Every other type goes from OID to class code to name. An unknown OID passes an empty
            ' class code to docTypeNameSeek, and & "" keeps a Nothing result from failing the
            ' Trim.
            Case Else : Return Trim(docTypeNameSeek(docClassCodeSeek(documentTypeOID)) & "")
        End Select
    End Function

    '=======================================================================================================================================================================
    Public Sub patientInsert(dto() As CDAObject, Chart As String, Suname As String, BirthDay As String, Sex As String, Tel As String, additionalLocator As String, streetAddress As String, postalCode As String)
        '=======================================================================================================================================================================
        dto(0).Patient = New PatientObject With {
            .Id = Trim(Chart & ""), .Name = Trim(Suname & ""), .BirthDay = Trim(BirthDay & ""), .Sex = Trim(Sex & ""),
            .TelecomNumber = Trim(Tel & ""), .AdditionalLocator = Trim(additionalLocator & ""),
            .StreetAddress = Trim(streetAddress & ""), .PostalCode = Trim(postalCode & "")
        }
    End Sub

    '=======================================================================================================================================================================
    Public Sub custodianInsert(dto() As CDAObject, organizationID As String, hosKiho As String, hosName As String, hosTel As String, additionalLocator As String, streetAddress As String, postalCode As String)
        '=======================================================================================================================================================================
        dto(0).Custodian = New CustodianObject With {
            .OID = Trim(organizationID & ""), .Id = Trim(hosKiho & ""), .OrganizationName = Trim(hosName & ""),
            .TelecomNumber = Trim(hosTel & ""), .AdditionalLocator = Trim(additionalLocator & ""),
            .StreetAddress = Trim(streetAddress & ""), .PostalCode = Trim(postalCode & "")
        }
    End Sub

    '=======================================================================================================================================================================
    Public Sub authorInsert(dto() As CDAObject, docName As String, docLicense As String, docTel As String, deptName As String, deptCode As String, deptSCode As String)
        '=======================================================================================================================================================================
        dto(0).Author = New AuthorObject With {
            .DoctorName = Trim(docName & ""), .LicenseNumber = Trim(docLicense & ""), .TelecomNumber = Trim(docTel & ""),
            .DepartmentName = Trim(deptName & ""), .DepartmentCode = Trim(deptCode & ""), .DepartmentSubCode = Trim(deptSCode & "")
        }
    End Sub

    '=======================================================================================================================================================================
    Public Sub authenticatorInsert(dto() As CDAObject, userID As String, userIDName As String, userTel As String)
        '=======================================================================================================================================================================
        dto(0).Authenticator = New AuthenticatorObject With {
            .Id = Trim(userID & ""), .Name = Trim(userIDName & ""), .TelecomNumber = Trim(userTel & "")
        }
    End Sub

    '=======================================================================================================================================================================
    Private Function cdaXmlSeek(cdaO As CDAObject) As String
        '=======================================================================================================================================================================
        ' The document XML: the CDAObject through XmlSerializer, UTF-8 (as the exchange stores it).
        Using ms As New MemoryStream
            ' The UTF8Encoding built with False writes no byte-order mark, so the decoded string
            ' starts directly with the XML declaration and not with a U+FEFF character; Indent
            ' only changes the layout.
            Using xw As Xml.XmlWriter = Xml.XmlWriter.Create(ms, New Xml.XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .Indent = True})
                Dim xs As New XmlSerializer(GetType(CDAObject))
                ' Serialization exceptions are not caught here; they reach generateCDA, whose
                ' Catch reports them.
                xs.Serialize(xw, cdaO)
            End Using
            ' The stream is read only after the inner Using has disposed the writer, which flushes
            ' its buffered output; reading it inside that block could return a truncated document.
            Return Encoding.UTF8.GetString(ms.ToArray())
        End Using
    End Function

    '=======================================================================================================================================================================
    Public Function generateCDA(cdaO() As CDAObject, xslPath As String, Optional docTitle As String = "") As Boolean
        '=======================================================================================================================================================================
        ' Builds the document XML, renders it with the stylesheet and shows it (print preview); nothing is sent.
        Try
            ' Both the serialization and the transform run inside the Try, so a missing or invalid
            ' stylesheet file or a serialization failure ends in the message box and a False
            ' result instead of an exception. Only cdaO(0) is used.
            Dim htmlStr As String = transformXmlToHtmlWithXsl(cdaXmlSeek(cdaO(0)), xslPath)
            ' An explicit docTitle wins. When it is blank, the title stored by
            ' documentInformationInsert is used, and if that header was never built the title
            ' stays empty.
            If Trim(docTitle) = "" AndAlso cdaO(0).DocumentInformation IsNot Nothing Then docTitle = cdaO(0).DocumentInformation.Title
            ' The form is shown modeless, so this returns at once. documentFormShow's own Boolean
            ' is not examined, so True here means the HTML was produced and handed to the form.
            modHIEClient.documentFormShow(htmlStr, Trim(docTitle & ""), False, "", "")
            Return True
        Catch ex As Exception
            Msg("문서를 만들 수 없습니다.!!" & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
            Return False
        End Try
    End Function

End Module
