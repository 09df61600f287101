<?xml version="1.0" encoding="UTF-8"?>
<!-- Consent (BPPC) document: the CDAObject XmlSerializer writes (root <CDAObject>, no namespace), with
     Consent, optional Guardian and Signatures (base64 JPEG shown as data: images). Used for the print preview
     (generateCDA) of frmHIEForm. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8" indent="yes"/>

  <xsl:template match="/">
    <xsl:apply-templates select="CDAObject"/>
  </xsl:template>

  <xsl:template match="CDAObject">
    <html>
      <head>
        <meta http-equiv="Content-Type" content="text/html; charset=UTF-8"/>
        <title>진료정보교류 동의서</title>
        <style>
          body { font-family: sans-serif; font-size: 10pt; margin: 12px; }
          h1 { font-size: 16pt; text-align: center; }
          h2 { font-size: 11pt; margin: 14px 0 4px 0; }
          table { border-collapse: collapse; width: 100%; }
          th, td { border: 1px solid #999; padding: 3px 5px; text-align: left; vertical-align: top; }
          th { background: #f2f2f2; white-space: nowrap; width: 15%; }
          .sign { height: 70px; }
          .sign img { max-height: 70px; }
        </style>
      </head>
      <body>
        <h1>진료정보교류 동의서</h1>
        <p style="text-align:right">문서번호 <xsl:value-of select="DocumentInformation/RequestNumber"/></p>

        <h2>환자(정보주체)</h2>
        <table>
          <tr><th>성명</th><td><xsl:value-of select="Patient/Name"/></td><th>등록번호</th><td><xsl:value-of select="Patient/Id"/></td></tr>
          <tr><th>생년월일</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="Patient/BirthDay"/></xsl:call-template></td>
              <th>연락처</th><td><xsl:value-of select="Patient/TelecomNumber"/></td></tr>
          <tr><th>주소</th><td colspan="3"><xsl:value-of select="concat(Patient/PostalCode, ' ', Patient/AdditionalLocator, ' ', Patient/StreetAddress)"/></td></tr>
        </table>

        <xsl:if test="Guardian">
          <h2>법정대리인(보호자)</h2>
          <table>
            <tr><th>성명</th><td><xsl:value-of select="Guardian/GuardianName"/></td>
                <th>환자와의 관계</th><td><xsl:call-template name="guardianRelation"><xsl:with-param name="g" select="Guardian/GType"/></xsl:call-template></td></tr>
            <tr><th>생년월일</th><td><xsl:value-of select="Guardian/DateOfBirth"/></td><th>연락처</th><td><xsl:value-of select="Guardian/TelecomNumber"/></td></tr>
            <tr><th>주소</th><td colspan="3"><xsl:value-of select="Guardian/StreetAddress"/></td></tr>
          </table>
        </xsl:if>

        <h2>동의 내용</h2>
        <p>위 정보주체는 진료정보교류를 위한 개인정보, 고유식별정보(주민등록번호), 민감(진료)정보의 수집·이용 및 제공에 동의합니다.</p>
        <table>
          <tr><th>동의일자</th><td><xsl:call-template name="date"><xsl:with-param name="d" select="Consent/ConsentTime"/></xsl:call-template></td>
              <th>동의자</th><td>
                <xsl:choose>
                  <xsl:when test="Consent/Relationship='1'">가족</xsl:when>
                  <xsl:when test="Consent/Relationship='2'">법정대리인</xsl:when>
                  <xsl:when test="Consent/Relationship='3'">기타</xsl:when>
                  <xsl:otherwise>본인</xsl:otherwise>
                </xsl:choose></td></tr>
          <tr><th>동의유형</th><td>동의(opt-in)</td>
              <th>동의방법</th><td><xsl:call-template name="method"><xsl:with-param name="m" select="Consent/ConsentMethod"/></xsl:call-template></td></tr>
        </table>

        <h2>동의기관</h2>
        <table>
          <tr><th>기관명</th><td><xsl:value-of select="Custodian/OrganizationName"/></td><th>요양기관기호</th><td><xsl:value-of select="Custodian/Id"/></td></tr>
          <tr><th>담당의사</th><td><xsl:value-of select="Author/DoctorName"/></td><th>확인자</th><td><xsl:value-of select="Authenticator/Name"/></td></tr>
        </table>

        <h2>서명</h2>
        <xsl:call-template name="signatures"/>
      </body>
    </html>
  </xsl:template>

  <!-- Patient and guardian signature cells: the stored image, or an empty box to sign on paper -->
  <xsl:template name="signatures">
    <table>
      <tr><th>환자</th><td class="sign"><xsl:apply-templates select="Signatures/SignatureObject[RoleType='Patient' and normalize-space(ImageData)]"/></td></tr>
      <tr><th>법정대리인</th><td class="sign"><xsl:apply-templates select="Signatures/SignatureObject[RoleType='Guardian' and normalize-space(ImageData)]"/></td></tr>
    </table>
  </xsl:template>

  <xsl:template match="SignatureObject">
    <img src="data:image/jpeg;base64,{normalize-space(ImageData)}" alt="서명"/>
  </xsl:template>

  <xsl:template name="method">
    <xsl:param name="m"/>
    <xsl:choose>
      <xsl:when test="$m='0'">전자서명</xsl:when>
      <xsl:when test="$m='1'">서면동의</xsl:when>
      <xsl:when test="$m='2'">온라인동의</xsl:when>
      <xsl:when test="$m='5'">마우스서명</xsl:when>
      <xsl:otherwise><xsl:value-of select="$m"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <xsl:template name="guardianRelation">
    <xsl:param name="g"/>
    <xsl:choose>
      <xsl:when test="$g='0'">아버지</xsl:when><xsl:when test="$g='1'">어머니</xsl:when>
      <xsl:when test="$g='2'">할머니</xsl:when><xsl:when test="$g='3'">할아버지</xsl:when>
      <xsl:when test="$g='4'">부인</xsl:when><xsl:when test="$g='5'">남편</xsl:when>
      <xsl:when test="$g='6'">가족</xsl:when><xsl:when test="$g='7'">아들</xsl:when>
      <xsl:when test="$g='8'">딸</xsl:when><xsl:when test="$g='9'">손녀</xsl:when>
      <xsl:when test="$g='10'">손자</xsl:when><xsl:when test="$g='11'">이웃</xsl:when>
      <xsl:when test="$g='12'">동거인</xsl:when><xsl:when test="$g='13'">본인</xsl:when>
      <xsl:otherwise><xsl:value-of select="$g"/></xsl:otherwise>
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
