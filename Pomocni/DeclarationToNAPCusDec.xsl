<?xml version="1.0" encoding="utf-8"?>
<!-- JCI za NAP razmenu (Logistic.Biznis.clsNAPUtil): ulaz je <Dokumentacija> sa DSDeklaracijaEPD.GetXml()
     (Deklaracija, DeklaracijaNaimenovanje, DeklaracijaObracun), izlaz poruka CusDecMessage. Podnosioca
     (agent, PIB, firma), ApplicationID i datum podnošenja upisuje clsNAPUtil posle transformacije u
     prazne elemente zaglavlja. Isprava nosi rubrike (RUB*) i obračun rubrike 47 po naimenovanju. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="xml" encoding="utf-8" indent="no"/>

  <xsl:template match="/">
    <xsl:variable name="d" select="/Dokumentacija/*/Deklaracija[1]"/>
    <CusDecMessage>
      <Header>
        <SenderDetails>
          <Topic/>
          <IDAuthentication>
            <SenderID/>
          </IDAuthentication>
        </SenderDetails>
      </Header>
      <Body>
        <MessageHeader>
          <ResponsibleParty>
            <ResponsiblePartyCode/>
            <ResponsiblePartyNameAdress/>
            <ResponsiblePartyAgent>
              <AgentCode/>
              <AgentName/>
            </ResponsiblePartyAgent>
          </ResponsibleParty>
          <ApplicationID/>
          <GoodsDeclarationSubmissionDate/>
        </MessageHeader>
        <MessageFunction>
          <GoodsDeclaration OperationCode="INSERT" DocumentNumber="{$d/BrojDokumenta}">
            <!-- 12 (prosleđivanje) ide na kontrolu i prosleđivanje, ostalo samo na kontrolu. -->
            <xsl:attribute name="ActionControlCode">
              <xsl:choose>
                <xsl:when test="$d/EPDStatus = 12 or $d/EPDStatus = 2">KP</xsl:when>
                <xsl:otherwise>K</xsl:otherwise>
              </xsl:choose>
            </xsl:attribute>
            <xsl:copy-of select="$d/*[starts-with(local-name(), 'RUB') or local-name() = 'Postupak' or local-name() = 'NacinPlacanja' or local-name() = 'MRN']"/>
            <xsl:for-each select="/Dokumentacija/*/DeklaracijaNaimenovanje">
              <xsl:sort select="RedniBroj" data-type="number"/>
              <xsl:variable name="rb" select="RedniBroj"/>
              <GoodsItem RedniBroj="{RedniBroj}">
                <xsl:copy-of select="*[starts-with(local-name(), 'RUB') or local-name() = 'MRN']"/>
                <xsl:for-each select="/Dokumentacija/*/DeklaracijaObracun[NaimRBr = $rb]">
                  <xsl:sort select="RedniBroj" data-type="number"/>
                  <Obracun RedniBroj="{RedniBroj}">
                    <xsl:copy-of select="Vrsta | Osnovica | Stopa | Iznos | NacinPlacanja"/>
                  </Obracun>
                </xsl:for-each>
              </GoodsItem>
            </xsl:for-each>
          </GoodsDeclaration>
        </MessageFunction>
      </Body>
    </CusDecMessage>
  </xsl:template>

</xsl:stylesheet>
