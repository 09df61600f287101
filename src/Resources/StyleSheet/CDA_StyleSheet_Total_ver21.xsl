<?xml version="1.0" encoding="UTF-8"?>
<!-- Renders any stored exchange document: the CDAObject XmlSerializer writes (root <CDAObject>, no namespace).
     Header (title, patient, author, custodian, recipients) and every section present in the document. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8" indent="yes"/>

  <xsl:template match="/">
    <xsl:apply-templates select="CDAObject"/>
  </xsl:template>

  <xsl:template match="CDAObject">
    <html>
      <head>
        <meta http-equiv="Content-Type" content="text/html; charset=UTF-8"/>
        <title><xsl:value-of select="DocumentInformation/Title"/></title>
        <style>
          body { font-family: sans-serif; font-size: 10pt; margin: 12px; }
          h1 { font-size: 16pt; text-align: center; }
          h2 { font-size: 11pt; background: #e8eef6; padding: 3px; margin: 14px 0 4px 0; }
          table { border-collapse: collapse; width: 100%; }
          th, td { border: 1px solid #999; padding: 2px 4px; text-align: left; vertical-align: top; }
          th { background: #f2f2f2; white-space: nowrap; }
          .txt { white-space: pre-wrap; border: 1px solid #999; padding: 4px; }
        </style>
      </head>
      <body>
        <h1><xsl:value-of select="DocumentInformation/Title"/></h1>
        <table>
          <tr><th>문서번호</th><td><xsl:value-of select="DocumentInformation/RequestNumber"/></td>
              <th>작성일시</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="DocumentInformation/CreationTime"/></xsl:call-template></td></tr>
        </table>

        <h2>환자정보</h2>
        <xsl:apply-templates select="Patient"/>

        <h2>작성기관 / 작성자</h2>
        <table>
          <tr><th>기관명</th><td><xsl:value-of select="Custodian/OrganizationName"/></td>
              <th>요양기관기호</th><td><xsl:value-of select="Custodian/Id"/></td></tr>
          <tr><th>전화번호</th><td><xsl:value-of select="Custodian/TelecomNumber"/></td>
              <th>주소</th><td><xsl:value-of select="concat(Custodian/PostalCode, ' ', Custodian/AdditionalLocator, ' ', Custodian/StreetAddress)"/></td></tr>
          <tr><th>작성의사</th><td><xsl:value-of select="Author/DoctorName"/></td>
              <th>진료과</th><td><xsl:value-of select="Author/DepartmentName"/></td></tr>
          <tr><th>면허번호</th><td><xsl:value-of select="Author/LicenseNumber"/></td>
              <th>연락처</th><td><xsl:value-of select="Author/TelecomNumber"/></td></tr>
        </table>

        <xsl:if test="InformationRecipient/InformationRecipientObject">
          <h2>수신기관</h2>
          <table>
            <tr><th>기관명</th><th>요양기관기호</th><th>진료과</th><th>담당의사</th><th>전화번호</th><th>주소</th></tr>
            <xsl:for-each select="InformationRecipient/InformationRecipientObject">
              <tr><td><xsl:value-of select="OrganizationName"/></td><td><xsl:value-of select="Id"/></td>
                  <td><xsl:value-of select="DepartmentName"/></td><td><xsl:value-of select="DoctorName"/></td>
                  <td><xsl:value-of select="TelecomNumber"/></td>
                  <td><xsl:value-of select="concat(PostalCode, ' ', AdditionalLocator, ' ', StreetAddress)"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="normalize-space(ReasonForReferral)"><h2>의뢰사유</h2><div class="txt"><xsl:value-of select="ReasonForReferral"/></div></xsl:if>
        <xsl:if test="normalize-space(ReasonForTransfer)"><h2>회송사유</h2><div class="txt"><xsl:value-of select="ReasonForTransfer"/></div></xsl:if>

        <xsl:if test="Problems/ProblemObject">
          <h2>진단내역</h2>
          <table>
            <tr><th>진단일자</th><th>상병코드</th><th>상병명</th><th>영문상병명</th><th>KOSTOM</th></tr>
            <xsl:for-each select="Problems/ProblemObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="StartDate"/></xsl:call-template></td>
                  <td><xsl:value-of select="ProblemCode"/></td><td><xsl:value-of select="ProblemName_KOR"/></td>
                  <td><xsl:value-of select="ProblemName"/></td>
                  <td><xsl:for-each select="KostomCodes/KostomObject[normalize-space(Code)]"><xsl:value-of select="concat(Code, ' ', DisplayName)"/><br/></xsl:for-each></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="Medications/MedicationObject">
          <h2>투약내역</h2>
          <table>
            <tr><th>처방일자</th><th>약품코드</th><th>약품명</th><th>성분코드</th><th>성분명</th><th>용량</th><th>단위</th><th>횟수</th><th>일수</th><th>용법</th></tr>
            <xsl:for-each select="Medications/MedicationObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="StartDate"/></xsl:call-template></td>
                  <td><xsl:value-of select="MedicationCode"/></td><td><xsl:value-of select="MedicationName"/></td>
                  <td><xsl:value-of select="MajorComponentCode"/></td><td><xsl:value-of select="MajorComponent"/></td>
                  <td><xsl:value-of select="DoseQuantity"/></td><td><xsl:value-of select="DoseQuantityUnit"/></td>
                  <td><xsl:value-of select="RepeatNumber"/></td><td><xsl:value-of select="Period"/></td>
                  <td><xsl:value-of select="Usage"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="LaboratoryTests/LaboratoryTestObject">
          <h2>검사내역</h2>
          <table>
            <tr><th>검사일자</th><th>구분</th><th>검사항목</th><th>검사명</th><th>코드</th><th>결과</th><th>참고치</th></tr>
            <xsl:for-each select="LaboratoryTests/LaboratoryTestObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="Date"/></xsl:call-template></td>
                  <td><xsl:call-template name="labType"><xsl:with-param name="t" select="LabType"/></xsl:call-template></td>
                  <td><xsl:value-of select="EntryName"/></td><td><xsl:value-of select="TestName"/></td>
                  <td><xsl:value-of select="TestCode"/></td><td class="txt"><xsl:value-of select="ResultValue"/></td>
                  <td><xsl:value-of select="Reference"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="Procedures/ProcedureObject">
          <h2>수술 및 처치내역</h2>
          <table>
            <tr><th>수술일자</th><th>수술코드</th><th>수술명</th><th>수술후진단명</th><th>마취종류</th></tr>
            <xsl:for-each select="Procedures/ProcedureObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="Date"/></xsl:call-template></td>
                  <td><xsl:value-of select="ProcedureCode"/></td><td><xsl:value-of select="ProcedureName"/></td>
                  <td><xsl:value-of select="PostDiagnosisName"/></td><td><xsl:value-of select="Anesthesia"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="Allergies/AllergyObject">
          <h2>알러지 및 부작용</h2>
          <table>
            <tr><th>등록일자</th><th>알러지요인</th><th>알러지명</th><th>반응</th><th>약품코드</th><th>약품명</th><th>부작용 증상</th></tr>
            <xsl:for-each select="Allergies/AllergyObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="StartDate"/></xsl:call-template></td>
                  <td><xsl:value-of select="AllergyType"/></td><td><xsl:value-of select="Allergy"/></td>
                  <td><xsl:value-of select="Reaction"/></td><td><xsl:value-of select="MedicationCode"/></td>
                  <td><xsl:value-of select="MedicationName"/></td><td><xsl:value-of select="AdverseReaction"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="Immunizations/ImmunizationObject">
          <h2>예방접종</h2>
          <table>
            <tr><th>접종일자</th><th>예방접종명</th><th>백신명</th><th>접종차수</th></tr>
            <xsl:for-each select="Immunizations/ImmunizationObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="Date"/></xsl:call-template></td>
                  <td><xsl:value-of select="ImmunizationName"/></td><td><xsl:value-of select="VaccineName"/></td>
                  <td><xsl:value-of select="RepeatNumber"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="VitalSigns/VitalSignsObject">
          <h2>활력징후</h2>
          <table>
            <tr><th>측정일자</th><th>키</th><th>몸무게</th><th>혈압(고)</th><th>혈압(저)</th><th>체온</th><th>처치 전/후</th><th>의식상태</th><th>심박수</th><th>기타</th></tr>
            <xsl:for-each select="VitalSigns/VitalSignsObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="Date"/></xsl:call-template></td>
                  <td><xsl:value-of select="Height"/></td><td><xsl:value-of select="Weight"/></td>
                  <td><xsl:value-of select="BP_Systolic"/></td><td><xsl:value-of select="BP_Diastolic"/></td>
                  <td><xsl:value-of select="BodyTemperature"/></td><td><xsl:value-of select="DistinctionString"/></td>
                  <td><xsl:value-of select="MentalStatus"/></td><td><xsl:value-of select="HeartRate"/></td>
                  <td><xsl:value-of select="ETC"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="Infections/InfectionObject">
          <h2>법정 감염병</h2>
          <table>
            <tr><th>발병일자</th><th>진단일자</th><th>감염병명</th><th>신고일</th><th>환자분류</th><th>확진검사결과</th><th>입원여부</th><th>추정감염지역</th></tr>
            <xsl:for-each select="Infections/InfectionObject">
              <tr><td><xsl:call-template name="date"><xsl:with-param name="d" select="OnsetDate"/></xsl:call-template></td>
                  <td><xsl:call-template name="date"><xsl:with-param name="d" select="DiagnosisDate"/></xsl:call-template></td>
                  <td><xsl:value-of select="InfectionName"/></td>
                  <td><xsl:call-template name="date"><xsl:with-param name="d" select="ReportedDate"/></xsl:call-template></td>
                  <td><xsl:value-of select="Classification"/></td><td><xsl:value-of select="TestResult"/></td>
                  <td><xsl:if test="AdmissionYN='True'">입원</xsl:if></td><td><xsl:value-of select="SuspectedArea"/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="SocialHistory">
          <h2>사회력</h2>
          <table>
            <tr><th>흡연상태</th><td><xsl:value-of select="SocialHistory/SmokingStatus"/></td>
                <th>흡연빈도</th><td><xsl:value-of select="SocialHistory/Frequency"/></td></tr>
            <tr><th>음주상태</th><td><xsl:value-of select="SocialHistory/AlcoholConsumption"/></td>
                <th>과음여부</th><td><xsl:value-of select="SocialHistory/Overdrinking"/></td></tr>
          </table>
        </xsl:if>

        <xsl:if test="Assessment">
          <h2>소견 및 주의사항</h2>
          <table>
            <tr><th>의학적 검사결과</th><td class="txt"><xsl:value-of select="Assessment/PhysicalScienceLab"/></td></tr>
            <tr><th>기타 소견 및 주의사항</th><td class="txt"><xsl:value-of select="Assessment/Assessment"/></td></tr>
          </table>
        </xsl:if>

        <xsl:if test="ImageReading">
          <h2>영상판독</h2>
          <table>
            <tr><th>검사명</th><td><xsl:value-of select="concat(ImageReading/TestCode, ' ', ImageReading/TestName)"/></td>
                <th>판독의</th><td><xsl:value-of select="ImageReading/DoctorName"/></td></tr>
            <tr><th>촬영일시</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="ImageReading/PerformDate"/></xsl:call-template></td>
                <th>판독일시</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="ImageReading/ReadingDate"/></xsl:call-template></td></tr>
            <tr><th>판독내용</th><td colspan="3" class="txt"><xsl:value-of select="ImageReading/Conclusion"/></td></tr>
            <xsl:if test="normalize-space(ImageReading/ImageURL)"><tr><th>이미지</th><td colspan="3"><xsl:value-of select="ImageReading/ImageURL"/></td></tr></xsl:if>
          </table>
        </xsl:if>

        <xsl:if test="PlanOfTreatment">
          <h2>향후 진료계획</h2>
          <table>
            <tr><th>예정일자</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="PlanOfTreatment/PlannedDate"/></xsl:call-template></td></tr>
            <tr><th>내용</th><td class="txt"><xsl:value-of select="PlanOfTreatment/Text"/></td></tr>
          </table>
        </xsl:if>

        <xsl:if test="ReferralTransferInformation">
          <h2>의뢰/회송 정보</h2>
          <table>
            <xsl:for-each select="ReferralTransferInformation/*[normalize-space(.)]">
              <tr><th>
                <xsl:choose>
                  <xsl:when test="local-name()='ReferralCurrentStatus'">의뢰상태</xsl:when>
                  <xsl:when test="local-name()='ReferralClinicalReason'">의뢰사유</xsl:when>
                  <xsl:when test="local-name()='NonClinicalReason'">의뢰세부사유</xsl:when>
                  <xsl:when test="local-name()='TransferType'">회송유형</xsl:when>
                  <xsl:when test="local-name()='TransferClinicalReason'">임상적회송사유</xsl:when>
                  <xsl:otherwise>비임상적회송사유</xsl:otherwise>
                </xsl:choose></th><td><xsl:value-of select="."/></td></tr>
            </xsl:for-each>
          </table>
        </xsl:if>

        <xsl:if test="normalize-space(HistoryOfPastIllness)"><h2>과거병력 및 진료경과</h2><div class="txt"><xsl:value-of select="HistoryOfPastIllness"/></div></xsl:if>

        <xsl:if test="Consent">
          <h2>동의 내용</h2>
          <table>
            <tr><th>동의일자</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="Consent/ConsentTime"/></xsl:call-template></td>
                <th>동의자</th><td><xsl:call-template name="relation"><xsl:with-param name="r" select="Consent/Relationship"/></xsl:call-template></td></tr>
          </table>
        </xsl:if>
        <xsl:if test="Withdrawal">
          <h2>동의철회 내용</h2>
          <table>
            <tr><th>철회일자</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="Withdrawal/WithdrawalDate"/></xsl:call-template></td>
                <th>철회구분</th><td><xsl:choose><xsl:when test="Withdrawal/PolicyType='2'">전체철회</xsl:when><xsl:otherwise>부분철회</xsl:otherwise></xsl:choose></td></tr>
            <xsl:if test="normalize-space(Withdrawal/WholeWithdrawalReason)"><tr><th>철회사유</th><td colspan="3"><xsl:value-of select="Withdrawal/WholeWithdrawalReason"/></td></tr></xsl:if>
            <xsl:if test="Withdrawal/WithdrawalDepartmentCodes/string"><tr><th>철회 진료과목</th><td colspan="3"><xsl:for-each select="Withdrawal/WithdrawalDepartmentCodes/string"><xsl:value-of select="."/><xsl:text> </xsl:text></xsl:for-each> (<xsl:value-of select="Withdrawal/WithdrawalDepartmentReason"/>)</td></tr></xsl:if>
            <xsl:if test="Withdrawal/WithdrawalOrganizations/ExceptOrganizationObject"><tr><th>철회 의료기관</th><td colspan="3"><xsl:for-each select="Withdrawal/WithdrawalOrganizations/ExceptOrganizationObject"><xsl:value-of select="OrganizationName"/><xsl:text> </xsl:text></xsl:for-each> (<xsl:value-of select="Withdrawal/WithdrawalOrganizationReason"/>)</td></tr></xsl:if>
          </table>
        </xsl:if>
        <xsl:if test="Guardian">
          <h2>법정대리인</h2>
          <table><tr><th>성명</th><td><xsl:value-of select="Guardian/GuardianName"/></td><th>연락처</th><td><xsl:value-of select="Guardian/TelecomNumber"/></td></tr></table>
        </xsl:if>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="Patient">
    <table>
      <tr><th>성명</th><td><xsl:value-of select="Name"/></td>
          <th>등록번호</th><td><xsl:value-of select="Id"/></td></tr>
      <tr><th>생년월일</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="BirthDay"/></xsl:call-template></td>
          <th>성별</th><td><xsl:call-template name="sex"><xsl:with-param name="s" select="Sex"/></xsl:call-template></td></tr>
      <tr><th>연락처</th><td><xsl:value-of select="TelecomNumber"/></td>
          <th>주소</th><td><xsl:value-of select="concat(PostalCode, ' ', AdditionalLocator, ' ', StreetAddress)"/></td></tr>
    </table>
  </xsl:template>

  <!-- yyyyMMdd[HHmm..] as yyyy-MM-dd [HH:mm]; anything else as it is -->
  <xsl:template name="date">
    <xsl:param name="d"/>
    <xsl:choose>
      <xsl:when test="string-length($d) &gt;= 8 and translate(substring($d, 1, 8), '0123456789', '') = ''">
        <xsl:value-of select="concat(substring($d, 1, 4), '-', substring($d, 5, 2), '-', substring($d, 7, 2))"/>
        <xsl:if test="string-length($d) &gt;= 12"><xsl:value-of select="concat(' ', substring($d, 9, 2), ':', substring($d, 11, 2))"/></xsl:if>
      </xsl:when>
      <xsl:otherwise><xsl:value-of select="$d"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <xsl:template name="sex">
    <xsl:param name="s"/>
    <xsl:choose>
      <xsl:when test="$s='M' or $s='1' or $s='3'">남</xsl:when>
      <xsl:when test="$s='F' or $s='2' or $s='4'">여</xsl:when>
      <xsl:otherwise><xsl:value-of select="$s"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <xsl:template name="labType">
    <xsl:param name="t"/>
    <xsl:choose>
      <xsl:when test="$t='Histo'">병리</xsl:when>
      <xsl:when test="$t='Nuclear'">기능</xsl:when>
      <xsl:when test="$t='Radio'">영상</xsl:when>
      <xsl:otherwise>검체</xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <xsl:template name="relation">
    <xsl:param name="r"/>
    <xsl:choose>
      <xsl:when test="$r='1'">가족</xsl:when>
      <xsl:when test="$r='2'">법정대리인</xsl:when>
      <xsl:when test="$r='3'">기타</xsl:when>
      <xsl:otherwise>본인</xsl:otherwise>
    </xsl:choose>
  </xsl:template>
</xsl:stylesheet>
