<?xml version="1.0" encoding="UTF-8"?>
<!-- Main medical history (DocumentSummaryService.GetMedicalHistory → MedicalHistoryResponseModel.Document).
     ASSUMPTION: that Document is the same CDAObject serialization as a stored document (XmlSerializer, root
     <CDAObject>, no namespace), holding the sections merged from the patient's documents. This sheet is generic:
     it shows the patient, then every clinical section present - a list section (e.g. Problems/ProblemObject) as
     a table whose columns are the members its entries carry, a single object (e.g. Assessment) as rows, text as
     text. Header, consent and withdrawal parts are not shown as sections. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8" indent="yes"/>

  <!-- distinct member names per list section -->
  <xsl:key name="col" match="CDAObject/*/*/*" use="concat(generate-id(../..), '|', local-name())"/>

  <xsl:template match="/">
    <xsl:apply-templates select="CDAObject"/>
  </xsl:template>

  <xsl:template match="CDAObject">
    <html>
      <head>
        <meta http-equiv="Content-Type" content="text/html; charset=UTF-8"/>
        <title>주요 진료내역</title>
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
        <h1>주요 진료내역</h1>
        <table>
          <tr><th>성명</th><td><xsl:value-of select="Patient/Name"/></td><th>등록번호</th><td><xsl:value-of select="Patient/Id"/></td>
              <th>생년월일</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="Patient/BirthDay"/></xsl:call-template></td></tr>
        </table>
        <xsl:for-each select="*[not(self::DocumentInformation or self::Patient or self::Custodian or self::Author or self::Authenticator
                                 or self::InformationRecipient or self::Guardian or self::Signatures or self::Consent or self::Withdrawal)]">
          <xsl:choose>
            <xsl:when test="*/*">
              <xsl:variable name="sec" select="generate-id()"/>
              <xsl:variable name="cols" select="*/*[generate-id() = generate-id(key('col', concat($sec, '|', local-name()))[1])
                                                   and not(contains(local-name(), 'CodeSystem')) and local-name() != 'Distinction']"/>
              <h2><xsl:call-template name="label"/></h2>
              <table>
                <tr><xsl:for-each select="$cols"><th><xsl:call-template name="label"/></th></xsl:for-each></tr>
                <xsl:for-each select="*[*]">
                  <xsl:variable name="item" select="."/>
                  <tr><xsl:for-each select="$cols">
                    <xsl:variable name="n" select="local-name()"/>
                    <td><xsl:call-template name="value"><xsl:with-param name="v" select="$item/*[local-name() = $n]"/></xsl:call-template></td>
                  </xsl:for-each></tr>
                </xsl:for-each>
              </table>
            </xsl:when>
            <xsl:when test="*">
              <h2><xsl:call-template name="label"/></h2>
              <table>
                <xsl:for-each select="*[normalize-space(.) and not(contains(local-name(), 'Code'))]">
                  <tr><th><xsl:call-template name="label"/></th><td class="txt"><xsl:call-template name="value"><xsl:with-param name="v" select="."/></xsl:call-template></td></tr>
                </xsl:for-each>
              </table>
            </xsl:when>
            <xsl:when test="normalize-space(.)">
              <h2><xsl:call-template name="label"/></h2>
              <div class="txt"><xsl:value-of select="."/></div>
            </xsl:when>
          </xsl:choose>
        </xsl:for-each>
      </body>
    </html>
  </xsl:template>

  <!-- one member value: dates as yyyy-MM-dd, lab types and flags by name, nested lists joined -->
  <xsl:template name="value">
    <xsl:param name="v"/>
    <xsl:variable name="n" select="local-name($v)"/>
    <xsl:choose>
      <xsl:when test="$v/*"><xsl:for-each select="$v/*/*[1]"><xsl:value-of select="concat(., ' ', following-sibling::*[1])"/><br/></xsl:for-each></xsl:when>
      <xsl:when test="contains($n, 'Date')"><xsl:call-template name="date"><xsl:with-param name="d" select="string($v)"/></xsl:call-template></xsl:when>
      <xsl:when test="$n = 'LabType' and $v = 'Histo'">병리</xsl:when>
      <xsl:when test="$n = 'LabType' and $v = 'Nuclear'">기능</xsl:when>
      <xsl:when test="$n = 'LabType' and $v = 'Radio'">영상</xsl:when>
      <xsl:when test="$n = 'LabType'">검체</xsl:when>
      <xsl:when test="$n = 'AdmissionYN'"><xsl:if test="$v = 'True'">입원</xsl:if></xsl:when>
      <xsl:otherwise><xsl:value-of select="$v"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <xsl:template name="label">
    <xsl:variable name="n" select="local-name()"/>
    <xsl:choose>
      <xsl:when test="$n='Problems'">진단내역</xsl:when><xsl:when test="$n='Medications'">투약내역</xsl:when>
      <xsl:when test="$n='LaboratoryTests'">검사내역</xsl:when><xsl:when test="$n='Procedures'">수술 및 처치내역</xsl:when>
      <xsl:when test="$n='Allergies'">알러지 및 부작용</xsl:when><xsl:when test="$n='Immunizations'">예방접종</xsl:when>
      <xsl:when test="$n='VitalSigns'">활력징후</xsl:when><xsl:when test="$n='Infections'">법정 감염병</xsl:when>
      <xsl:when test="$n='SocialHistory'">사회력</xsl:when><xsl:when test="$n='ImageReading'">영상판독</xsl:when>
      <xsl:when test="$n='PlanOfTreatment'">향후 진료계획</xsl:when><xsl:when test="$n='ReferralTransferInformation'">의뢰/회송 정보</xsl:when>
      <xsl:when test="$n='ReasonForReferral'">의뢰사유</xsl:when><xsl:when test="$n='ReasonForTransfer'">회송사유</xsl:when>
      <xsl:when test="$n='HistoryOfPastIllness'">과거병력 및 진료경과</xsl:when>
      <xsl:when test="$n='Assessment' and parent::CDAObject">소견 및 주의사항</xsl:when><xsl:when test="$n='Assessment'">소견</xsl:when>
      <xsl:when test="$n='PhysicalScienceLab'">의학적 검사결과</xsl:when>
      <xsl:when test="$n='StartDate' or $n='Date'">일자</xsl:when>
      <xsl:when test="$n='ProblemCode'">상병코드</xsl:when><xsl:when test="$n='ProblemName_KOR'">상병명</xsl:when>
      <xsl:when test="$n='ProblemName'">영문상병명</xsl:when><xsl:when test="$n='KostomCodes'">KOSTOM</xsl:when>
      <xsl:when test="$n='MedicationCode'">약품코드</xsl:when><xsl:when test="$n='MedicationName'">약품명</xsl:when>
      <xsl:when test="$n='MajorComponentCode'">성분코드</xsl:when><xsl:when test="$n='MajorComponent'">성분명</xsl:when>
      <xsl:when test="$n='DoseQuantity'">용량</xsl:when><xsl:when test="$n='DoseQuantityUnit'">단위</xsl:when>
      <xsl:when test="$n='RepeatNumber'">횟수</xsl:when><xsl:when test="$n='Period'">일수</xsl:when>
      <xsl:when test="$n='Usage'">용법</xsl:when><xsl:when test="$n='LabType'">구분</xsl:when>
      <xsl:when test="$n='EntryName'">검사항목</xsl:when><xsl:when test="$n='EntryCode'">항목코드</xsl:when>
      <xsl:when test="$n='TestName'">검사명</xsl:when><xsl:when test="$n='TestCode'">검사코드</xsl:when>
      <xsl:when test="$n='ResultValue'">결과</xsl:when><xsl:when test="$n='Reference'">참고치</xsl:when>
      <xsl:when test="$n='ProcedureCode'">수술코드</xsl:when><xsl:when test="$n='ProcedureName'">수술명</xsl:when>
      <xsl:when test="$n='PostDiagnosisName'">수술후진단명</xsl:when><xsl:when test="$n='Anesthesia'">마취종류</xsl:when>
      <xsl:when test="$n='Text'">내용</xsl:when>
      <xsl:when test="$n='AllergyType'">알러지요인</xsl:when><xsl:when test="$n='AllergyTypeCode'">요인코드</xsl:when>
      <xsl:when test="$n='Allergy'">알러지명</xsl:when><xsl:when test="$n='Reaction'">반응</xsl:when>
      <xsl:when test="$n='AdverseReaction'">부작용 증상</xsl:when>
      <xsl:when test="$n='ImmunizationName'">예방접종명</xsl:when><xsl:when test="$n='ImmunizationCode'">접종코드</xsl:when>
      <xsl:when test="$n='VaccineName'">백신명</xsl:when>
      <xsl:when test="$n='Height'">키</xsl:when><xsl:when test="$n='Weight'">몸무게</xsl:when>
      <xsl:when test="$n='BP_Systolic'">혈압(고)</xsl:when><xsl:when test="$n='BP_Diastolic'">혈압(저)</xsl:when>
      <xsl:when test="$n='BodyTemperature'">체온</xsl:when><xsl:when test="$n='DistinctionString'">처치 전/후</xsl:when>
      <xsl:when test="$n='MentalStatus'">의식상태</xsl:when><xsl:when test="$n='HeartRate'">심박수</xsl:when>
      <xsl:when test="$n='ETC'">기타</xsl:when>
      <xsl:when test="$n='OnsetDate'">발병일자</xsl:when><xsl:when test="$n='DiagnosisDate'">진단일자</xsl:when>
      <xsl:when test="$n='InfectionName'">감염병명</xsl:when><xsl:when test="$n='ReportedDate'">신고일</xsl:when>
      <xsl:when test="$n='Classification'">환자분류</xsl:when><xsl:when test="$n='TestResult'">확진검사결과</xsl:when>
      <xsl:when test="$n='AdmissionYN'">입원여부</xsl:when><xsl:when test="$n='SuspectedArea'">추정감염지역</xsl:when>
      <xsl:when test="$n='SmokingStatus'">흡연상태</xsl:when><xsl:when test="$n='Frequency'">흡연빈도</xsl:when>
      <xsl:when test="$n='AlcoholConsumption'">음주상태</xsl:when><xsl:when test="$n='Overdrinking'">과음여부</xsl:when>
      <xsl:when test="$n='PerformDate'">촬영일시</xsl:when><xsl:when test="$n='ReadingDate'">판독일시</xsl:when>
      <xsl:when test="$n='DoctorName'">판독의</xsl:when><xsl:when test="$n='Conclusion'">판독내용</xsl:when>
      <xsl:when test="$n='PlannedDate'">예정일자</xsl:when>
      <xsl:otherwise><xsl:value-of select="$n"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <xsl:template name="date">
    <xsl:param name="d"/>
    <xsl:choose>
      <xsl:when test="string-length($d) &gt;= 8 and translate(substring($d, 1, 8), '0123456789', '') = ''">
        <xsl:value-of select="concat(substring($d, 1, 4), '-', substring($d, 5, 2), '-', substring($d, 7, 2))"/>
      </xsl:when>
      <xsl:otherwise><xsl:value-of select="$d"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>
</xsl:stylesheet>
