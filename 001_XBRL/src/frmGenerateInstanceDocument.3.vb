' Writes XBRL context elements into an instance document through a shared XmlTextWriter, and
' records every context ID it writes in dtContextReference so that no ID is emitted twice. The
' routine first derives a context name from the axis members, schedule name, element name, row
' number and summation member, and hands that name back by reference so callers can tag facts even
' when no context is written. It then picks the period from strType and strForYear: an instant or
' a start/end duration for the current or previous year, or an instant for the year before the
' previous one. The corporate ID and the dates come from fields on frmCompanyIndex. Dimension
' qualifiers take their prefixes from dtTaxonomy. Both tables and strFY/strPreviousYear must be
' loaded before the first call.
Imports System.IO
Imports System.Xml
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strType selects the period form: "I" writes an instant and "D" writes startDate and endDate.
    ''' strForYear is compared as text with the last four characters of strPreviousYear or strFY, or
    ''' with the year before strPreviousYear. The ByRef strInstanceDurationName is always reset and
    ''' rebuilt, so its incoming value is ignored. textWriter is passed ByRef but is only written
    ''' to, never replaced.
    ''' </summary>
    Private Sub CreateContextReferenceNew(ByVal strType As String, ByVal strForYear As String, ByVal strTableName As String, ByRef strInstanceDurationName As String, ByRef textWriter As XmlTextWriter, ByVal strMemberName As String, ByVal strPrefix As String, Optional ByVal strAxis1 As String = "", Optional ByVal strAxis1Member As String = "", Optional ByVal strAxis2 As String = "", Optional ByVal strAxis2Member As String = "", Optional ByVal strAxis3 As String = "", Optional ByVal strAxis3Member As String = "", Optional ByVal strRowNumber As String = "", Optional ByVal strSummationMember As String = "", Optional ByVal blnDoNotCreateReference As Boolean = False, Optional ByVal strScheduleName As String = "")

        '---Create instance duration---
        strInstanceDurationName = ""
        ' The schedule name is prefixed only when axis 1 has a member, so a call with members on
        ' axis 2 or 3 alone gets no schedule prefix. Example: schedule "S1" with axis members "A"
        ' and "B" yields "S1-A-B".
        If strAxis1Member <> "" Then
            If strScheduleName <> "" Then
                strInstanceDurationName = strScheduleName & "-" & strAxis1Member
            Else
                strInstanceDurationName = strAxis1Member
            End If
        End If

        ' Later axis members are appended with a hyphen, or start the name if nothing precedes
        ' them. The name therefore always lists members in axis order 1, 2, 3, even when axis 1 is
        ' empty.
        If strAxis2Member <> "" Then
            If strInstanceDurationName = "" Then
                strInstanceDurationName = strAxis2Member
            Else
                strInstanceDurationName = strInstanceDurationName & "-" & strAxis2Member
            End If
        End If

        If strAxis3Member <> "" Then
            If strInstanceDurationName = "" Then
                strInstanceDurationName = strAxis3Member
            Else
                strInstanceDurationName = strInstanceDurationName & "-" & strAxis3Member
            End If
        End If

        ' The element name is the fallback only when no axis member at all was given. The row
        ' number is appended with no separator, so member "M" with row "3" gives "M3".
        If strInstanceDurationName = "" Then
            If strRowNumber = "" Then
                strInstanceDurationName = strMemberName
            Else
                strInstanceDurationName = strMemberName & strRowNumber
            End If
        End If

        ' The summation member is appended in every case, after either form of name. For example,
        ' "M3" with summation "Total" becomes "M3-Total".
        If strSummationMember <> "" Then
            strInstanceDurationName = strInstanceDurationName & "-" & strSummationMember
        End If

        ' With blnDoNotCreateReference set, the caller receives only the derived name through the
        ' ByRef argument. Nothing is written to the XML, and dtContextReference is left untouched.
        If blnDoNotCreateReference Then
            Exit Sub
        End If

        '---Create context reference---
        Dim dr As DataRow
        ' The five blocks below each handle one pairing of period type and year. A call whose
        ' strType or strForYear matches none of them writes nothing but still returns the name.
        ' Context IDs take the form type letter, four-digit year, hyphen, name, e.g. "I2015-M3".
        If strType = "I" And strForYear = Strings.Right(strPreviousYear, 4) Then
            ' dtContextReference serves as the register of contexts already written into this
            ' document. The block runs only when no row carries the same ID, so repeated calls for
            ' the same fact pattern produce a single context element.
            If dtContextReference.Select("ContextReference='I" & Strings.Right(strPreviousYear, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
                dr = dtContextReference.NewRow
                ' The row is registered before any XML is emitted. FY always receives strFY, even
                ' though this context belongs to the previous year.
                dr("CompanyID") = intCompanyID
                dr("ContextReference") = "I" & Strings.Right(strPreviousYear, 4) & "-" & strInstanceDurationName
                dr("FY") = strFY
                dtContextReference.Rows.Add(dr)

                ' The output nests entity/identifier, period and scenario inside the context. Each
                ' element is closed in order, so the writer ends at the same depth it started.
                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "I" & Strings.Right(strPreviousYear, 4) & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                ' The identifier carries a fixed scheme attribute. Its text is whatever corporate
                ' ID is currently typed on frmCompanyIndex.
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' The instant is rebuilt from the first six characters of the end-date mask (day,
                ' month and their separators) followed by the previous year, then parsed with
                ' CDate under the current culture and written as yyyy-MM-dd. For example, "31/03/"
                ' plus "2015" gives "2015-03-31" when the culture reads day first. Substring
                ' throws if the mask text is shorter than six characters.
                textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Strings.Right(strPreviousYear, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                ' The scenario is always opened, even when it will hold only a typed member.
                textWriter.WriteStartElement("xbrli:scenario")
                'Axis 1
                If strAxis1Member <> "" Then
                    ' One explicit member is written per non-empty axis member, in axis order 1,
                    ' 2, 3.
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    ' The dimension is the axis name qualified by the Prefix stored for it in
                    ' dtTaxonomy. Indexing (0) on the Select result raises an exception if the
                    ' axis is not in the table.
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    ' The member text is qualified the same way, so the member name must also
                    ' exist in dtTaxonomy.
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis1Member & "'")(0)("Prefix").ToString & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                'Axis 2
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis2 & "'")(0)("Prefix").ToString & ":" & strAxis2)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis2Member & "'")(0)("Prefix").ToString & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                'Axis3
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis3 & "'")(0)("Prefix").ToString & ":" & strAxis3)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis3Member & "'")(0)("Prefix").ToString & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                'Row Values
                If strAxis1Member = "" Then
                    ' When axis 1 has no member, the context uses a typed dimension on strAxis1
                    ' instead. This branch depends only on strAxis1Member being empty, so strAxis1
                    ' must then name a dtTaxonomy element.
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    ' For these listed axes the domain element name cannot be derived mechanically
                    ' from the axis name, so each is mapped explicitly. The domain element is
                    ' qualified with strPrefix, not with a prefix looked up in dtTaxonomy.
                    Select Case strAxis1
                        Case "TypesOfPrincipalProductOrServicesAxis"
                            textWriter.WriteStartElement(strPrefix & ":PrincipalProductOrPrincipalServicesDomain", "")
                        Case "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnCustomerLocationDomain", "")
                        Case "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnLocationOfAssetsDomain", "")
                        Case "CategoriesOfRelatedPartiesAxis"
                            textWriter.WriteStartElement(strPrefix & ":RelatedPartiesDomain", "")
                        Case "DetailsOfBalancesWithBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":BanksDomain", "")
                        Case "DetailsOfBalancesWithForeignBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":ForeignBanksDomain", "")
                        Case "DisclosureOfDiscontinuedOperationsAxis"
                            textWriter.WriteStartElement(strPrefix & ":DiscontinuingOperationsDomain", "")
                        Case "CategoriesOfEmployeeStockOptionSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockOptionSchemeDomain", "")
                        Case "CategoriesOfEmployeeStockPurchaseSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockPurchaseSchemeDomain", "")
                        Case "TypesOfEmployeeSharebasedPaymentArrangementsAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeSharebasedPaymentArrangementsDomain", "")
                        Case "ManagerSigningBalanceSheetAxis"
                            textWriter.WriteStartElement(strPrefix & ":ManagersSigningBalanceSheetDomain", "")
                        Case Else
                            ' Any other axis uses its own name with every "Axis" substring
                            ' replaced by "Domain". For example, "DetailsOfLoansAxis" becomes
                            ' "DetailsOfLoansDomain".
                            textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                    End Select
                    ' The typed value is "SrNo_" plus the row number, e.g. "SrNo_3". Without a row
                    ' number, the domain element is written empty.
                    If strRowNumber <> "" Then
                        textWriter.WriteString("SrNo_" & strRowNumber)
                    End If
                    ' This closes the domain element, and the next line closes typedMember.
                    textWriter.WriteEndElement()
                    textWriter.WriteEndElement()
                End If
                ' These two calls close scenario and then context, returning the writer to the
                ' level where the next context or fact can follow.
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        ' The current-year instant uses the same layout as the previous-year block, keyed on the
        ' last four characters of strFY. If those match the previous year's last four, both blocks
        ' build the same ID, and the register check lets only the first block write.
        If strType = "I" And strForYear = Strings.Right(strFY, 4) Then
            ' The lookup uses the current-year ID, so a previous-year context for the same name
            ' does not stop this one from being written.
            If dtContextReference.Select("ContextReference='I" & Strings.Right(strFY, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
                dr = dtContextReference.NewRow
                dr("CompanyID") = intCompanyID
                dr("ContextReference") = "I" & Strings.Right(strFY, 4) & "-" & strInstanceDurationName
                ' FY again stores strFY, so every row added in one call carries the same FY value
                ' whichever period it describes.
                dr("FY") = strFY
                dtContextReference.Rows.Add(dr)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "I" & Strings.Right(strFY, 4) & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' The day and month from the end-date mask are paired with the current year. For
                ' example, "31/03/" and "2016" give "2016-03-31".
                textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Strings.Right(strFY, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:scenario")
                'Axis 1
                If strAxis1Member <> "" Then
                    ' The explicit member section mirrors the previous-year block exactly, so both
                    ' contexts carry identical dimensions and differ only in ID and period.
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis1Member & "'")(0)("Prefix").ToString & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                'Axis 2
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis2 & "'")(0)("Prefix").ToString & ":" & strAxis2)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis2Member & "'")(0)("Prefix").ToString & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                'Axis3
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis3 & "'")(0)("Prefix").ToString & ":" & strAxis3)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis3Member & "'")(0)("Prefix").ToString & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                'Row Values
                If strAxis1Member = "" Then
                    ' Each of the five blocks carries its own copy of this axis-to-domain mapping.
                    ' A change to one mapping must be made in all five, or contexts for different
                    ' years will use different domain elements.
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    Select Case strAxis1
                        Case "TypesOfPrincipalProductOrServicesAxis"
                            textWriter.WriteStartElement(strPrefix & ":PrincipalProductOrPrincipalServicesDomain", "")
                        Case "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnCustomerLocationDomain", "")
                        Case "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnLocationOfAssetsDomain", "")
                        Case "CategoriesOfRelatedPartiesAxis"
                            textWriter.WriteStartElement(strPrefix & ":RelatedPartiesDomain", "")
                        Case "DetailsOfBalancesWithBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":BanksDomain", "")
                        Case "DetailsOfBalancesWithForeignBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":ForeignBanksDomain", "")
                        Case "DisclosureOfDiscontinuedOperationsAxis"
                            textWriter.WriteStartElement(strPrefix & ":DiscontinuingOperationsDomain", "")
                        Case "CategoriesOfEmployeeStockOptionSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockOptionSchemeDomain", "")
                        Case "CategoriesOfEmployeeStockPurchaseSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockPurchaseSchemeDomain", "")
                        Case "TypesOfEmployeeSharebasedPaymentArrangementsAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeSharebasedPaymentArrangementsDomain", "")
                        Case "ManagerSigningBalanceSheetAxis"
                            textWriter.WriteStartElement(strPrefix & ":ManagersSigningBalanceSheetDomain", "")
                        Case Else
                            textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                    End Select
                    ' The row number keeps typed contexts for different table rows distinct. The
                    ' same number also appears in the name when no axis member was given.
                    If strRowNumber <> "" Then
                        textWriter.WriteString("SrNo_" & strRowNumber)
                    End If
                    textWriter.WriteEndElement()
                    textWriter.WriteEndElement()
                End If
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        ' The previous-year duration contexts carry startDate and endDate instead of an instant.
        If strType = "D" And strForYear = Strings.Right(strPreviousYear, 4) Then
            ' The "D" letter keeps duration IDs separate from instant IDs for the same year and
            ' name.
            If dtContextReference.Select("ContextReference='D" & Strings.Right(strPreviousYear, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
                dr = dtContextReference.NewRow
                dr("CompanyID") = intCompanyID
                dr("ContextReference") = "D" & Strings.Right(strPreviousYear, 4) & "-" & strInstanceDurationName
                dr("FY") = strFY
                dtContextReference.Rows.Add(dr)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "D" & Strings.Right(strPreviousYear, 4) & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' Unlike the current-year duration, both dates are taken whole from the
                ' previous-year mask fields, so a previous period of any length is written exactly
                ' as entered.
                textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDatePY.Text).ToString("yyyy-MM-dd"))
                textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDatePY.Text).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:scenario")
                'Axis 1
                If strAxis1Member <> "" Then
                    ' Dimensions are written exactly as in the instant blocks, so an instant and a
                    ' duration for the same fact pattern share their scenario.
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis1Member & "'")(0)("Prefix").ToString & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                'Axis 2
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis2 & "'")(0)("Prefix").ToString & ":" & strAxis2)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis2Member & "'")(0)("Prefix").ToString & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                'Axis3
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis3 & "'")(0)("Prefix").ToString & ":" & strAxis3)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis3Member & "'")(0)("Prefix").ToString & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                'Row Values
                If strAxis1Member = "" Then
                    ' The typed-member fallback here follows the same rule: it is written whenever
                    ' axis 1 has no explicit member.
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    Select Case strAxis1
                        Case "TypesOfPrincipalProductOrServicesAxis"
                            textWriter.WriteStartElement(strPrefix & ":PrincipalProductOrPrincipalServicesDomain", "")
                        Case "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnCustomerLocationDomain", "")
                        Case "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnLocationOfAssetsDomain", "")
                        Case "CategoriesOfRelatedPartiesAxis"
                            textWriter.WriteStartElement(strPrefix & ":RelatedPartiesDomain", "")
                        Case "DetailsOfBalancesWithBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":BanksDomain", "")
                        Case "DetailsOfBalancesWithForeignBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":ForeignBanksDomain", "")
                        Case "DisclosureOfDiscontinuedOperationsAxis"
                            textWriter.WriteStartElement(strPrefix & ":DiscontinuingOperationsDomain", "")
                        Case "CategoriesOfEmployeeStockOptionSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockOptionSchemeDomain", "")
                        Case "CategoriesOfEmployeeStockPurchaseSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockPurchaseSchemeDomain", "")
                        Case "TypesOfEmployeeSharebasedPaymentArrangementsAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeSharebasedPaymentArrangementsDomain", "")
                        Case "ManagerSigningBalanceSheetAxis"
                            textWriter.WriteStartElement(strPrefix & ":ManagersSigningBalanceSheetDomain", "")
                        Case Else
                            textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                    End Select
                    If strRowNumber <> "" Then
                        textWriter.WriteString("SrNo_" & strRowNumber)
                    End If
                    textWriter.WriteEndElement()
                    textWriter.WriteEndElement()
                End If
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        ' The current-year duration is keyed on the last four characters of strFY.
        If strType = "D" And strForYear = Strings.Right(strFY, 4) Then
            ' The register lookup for the current-year duration uses the "D" prefix and the
            ' current-year digits.
            If dtContextReference.Select("ContextReference='D" & Strings.Right(strFY, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
                dr = dtContextReference.NewRow
                dr("CompanyID") = intCompanyID
                dr("ContextReference") = "D" & Strings.Right(strFY, 4) & "-" & strInstanceDurationName
                dr("FY") = strFY
                dtContextReference.Rows.Add(dr)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "D" & Strings.Right(strFY, 4) & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' The start date takes the first four characters of strFY as its year, and the end
                ' date takes the last four, so strFY must hold both years. For example,
                ' "2015-2016" with masks beginning "01/04/" and "31/03/" gives a period from
                ' 2015-04-01 to 2016-03-31.
                textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDate.Text.Substring(0, 6) & Strings.Left(strFY, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Strings.Right(strFY, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:scenario")
                'Axis 1
                If strAxis1Member <> "" Then
                    ' The explicit members are the same three optional axes as in every other
                    ' block, in axis order.
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis1Member & "'")(0)("Prefix").ToString & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                'Axis 2
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis2 & "'")(0)("Prefix").ToString & ":" & strAxis2)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis2Member & "'")(0)("Prefix").ToString & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                'Axis3
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis3 & "'")(0)("Prefix").ToString & ":" & strAxis3)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis3Member & "'")(0)("Prefix").ToString & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                'Row Values
                If strAxis1Member = "" Then
                    ' The typed member falls back to strAxis1 whenever axis 1 has no explicit
                    ' member, as in the other blocks.
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    Select Case strAxis1
                        Case "TypesOfPrincipalProductOrServicesAxis"
                            textWriter.WriteStartElement(strPrefix & ":PrincipalProductOrPrincipalServicesDomain", "")
                        Case "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnCustomerLocationDomain", "")
                        Case "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnLocationOfAssetsDomain", "")
                        Case "CategoriesOfRelatedPartiesAxis"
                            textWriter.WriteStartElement(strPrefix & ":RelatedPartiesDomain", "")
                        Case "DetailsOfBalancesWithBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":BanksDomain", "")
                        Case "DetailsOfBalancesWithForeignBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":ForeignBanksDomain", "")
                        Case "DisclosureOfDiscontinuedOperationsAxis"
                            textWriter.WriteStartElement(strPrefix & ":DiscontinuingOperationsDomain", "")
                        Case "CategoriesOfEmployeeStockOptionSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockOptionSchemeDomain", "")
                        Case "CategoriesOfEmployeeStockPurchaseSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockPurchaseSchemeDomain", "")
                        Case "TypesOfEmployeeSharebasedPaymentArrangementsAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeSharebasedPaymentArrangementsDomain", "")
                        Case "ManagerSigningBalanceSheetAxis"
                            textWriter.WriteStartElement(strPrefix & ":ManagersSigningBalanceSheetDomain", "")
                        Case Else
                            textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                    End Select
                    If strRowNumber <> "" Then
                        textWriter.WriteString("SrNo_" & strRowNumber)
                    End If
                    textWriter.WriteEndElement()
                    textWriter.WriteEndElement()
                End If
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        ' This block writes the instant for the year before the previous year. Only an instant
        ' exists for that year, so a "D" call with this year writes nothing. Val converts the four
        ' characters to a number, so "2015" gives 2014. Text that does not start with a number
        ' gives 0, making the year "-1".
        If strType = "I" And strForYear = (Val(Strings.Right(strPreviousYear, 4)) - 1).ToString Then
            ' The ID is rebuilt with the same expression used in the condition, e.g. "I2014-M3",
            ' so the register check and the written id always agree.
            If dtContextReference.Select("ContextReference='I" & (Val(Strings.Right(strPreviousYear, 4)) - 1).ToString & "-" & strInstanceDurationName & "'").Length = 0 Then
                dr = dtContextReference.NewRow
                dr("CompanyID") = intCompanyID
                dr("ContextReference") = "I" & (Val(Strings.Right(strPreviousYear, 4)) - 1).ToString & "-" & strInstanceDurationName
                ' FY stores strFY here as well, which keeps all rows written for one filing year
                ' grouped together.
                dr("FY") = strFY
                dtContextReference.Rows.Add(dr)

                textWriter.WriteStartElement("xbrli:context")
                ' The id attribute must match the row just registered. A later call with the same
                ' year and name then finds it and skips writing.
                textWriter.WriteAttributeString("id", "I" & (Val(Strings.Right(strPreviousYear, 4)) - 1).ToString & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' This is the opening instant of the previous period. It normally takes the
                ' current end day-month in the year before the previous year. If that date falls
                ' on or after the previous-year start date, the day before that start is used
                ' instead, so the opening balance never lands inside the previous period. When the
                ' start and that date are equal, the day before the start is used as well.
                If CDate(CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Strings.Right(strPreviousYear, 4)) - 1).ToString).ToString("yyyy-MM-dd")) >= CDate(frmCompanyIndex.mskStartDatePY.Text) Then
                    ' Example: strPreviousYear ending "2015", an end-date mask beginning "31/03/",
                    ' and a previous-year start of "01/01/2014". The built date is 2014-03-31,
                    ' which is not before the start, so the instant written is 2013-12-31.
                    textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskStartDatePY.Text).AddDays(-1).ToString("yyyy-MM-dd"))
                Else
                    ' Example: the same inputs with a previous-year start of "01/04/2014". The
                    ' built date 2014-03-31 falls before the start, so it is written unchanged.
                    textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Strings.Right(strPreviousYear, 4)) - 1).ToString).ToString("yyyy-MM-dd"))
                End If
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:scenario")
                'Axis 1
                If strAxis1Member <> "" Then
                    ' Explicit members for this opening-balance context match those of the other
                    ' years, so balances can be compared across periods on the same dimensions.
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis1Member & "'")(0)("Prefix").ToString & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                'Axis 2
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis2 & "'")(0)("Prefix").ToString & ":" & strAxis2)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis2Member & "'")(0)("Prefix").ToString & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                'Axis3
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis3 & "'")(0)("Prefix").ToString & ":" & strAxis3)
                    textWriter.WriteString(dtTaxonomy.Select("ElementName='" & strAxis3Member & "'")(0)("Prefix").ToString & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                'Row Values
                If strAxis1Member = "" Then
                    ' The typed member is written under the same condition as in the other blocks:
                    ' axis 1 has no explicit member.
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix").ToString & ":" & strAxis1)
                    Select Case strAxis1
                        Case "TypesOfPrincipalProductOrServicesAxis"
                            textWriter.WriteStartElement(strPrefix & ":PrincipalProductOrPrincipalServicesDomain", "")
                        Case "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnCustomerLocationDomain", "")
                        Case "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis"
                            textWriter.WriteStartElement(strPrefix & ":GeographicalAreasBasedOnLocationOfAssetsDomain", "")
                        Case "CategoriesOfRelatedPartiesAxis"
                            textWriter.WriteStartElement(strPrefix & ":RelatedPartiesDomain", "")
                        Case "DetailsOfBalancesWithBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":BanksDomain", "")
                        Case "DetailsOfBalancesWithForeignBanksAxis"
                            textWriter.WriteStartElement(strPrefix & ":ForeignBanksDomain", "")
                        Case "DisclosureOfDiscontinuedOperationsAxis"
                            textWriter.WriteStartElement(strPrefix & ":DiscontinuingOperationsDomain", "")
                        Case "CategoriesOfEmployeeStockOptionSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockOptionSchemeDomain", "")
                        Case "CategoriesOfEmployeeStockPurchaseSchemeAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeStockPurchaseSchemeDomain", "")
                        Case "TypesOfEmployeeSharebasedPaymentArrangementsAxis"
                            textWriter.WriteStartElement(strPrefix & ":EmployeeSharebasedPaymentArrangementsDomain", "")
                        Case "ManagerSigningBalanceSheetAxis"
                            textWriter.WriteStartElement(strPrefix & ":ManagersSigningBalanceSheetDomain", "")
                        Case Else
                            ' The default domain name is derived the same way as in the other four
                            ' copies of this list.
                            textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                    End Select
                    If strRowNumber <> "" Then
                        textWriter.WriteString("SrNo_" & strRowNumber)
                    End If
                    textWriter.WriteEndElement()
                    textWriter.WriteEndElement()
                End If
                ' These calls close scenario and context for the last block. The method then
                ' returns with the writer positioned after any context it wrote, or unchanged if
                ' the ID was already registered.
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

    End Sub

End Class
