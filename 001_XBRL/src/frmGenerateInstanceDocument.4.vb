' Writes XBRL xbrli:context elements through an XmlTextWriter passed in by the caller, one per
' reporting period or per dimension member. Each context names the company by the corporate ID
' text on frmCompanyIndex under the CIN scheme. Its period comes from that form's masked date
' boxes, with the last or first four characters of strFY and strPreviousYear put in as the year.
' Ids take the form "I" or "D" plus a year, optionally followed by "-" and a member name.
' dtContextReference is checked before writing; only CreateContextReferenceCYPY and
' CreateContextReferenceDuration also add a row for the id they write, so repeated calls to them
' write nothing. Every context is written complete and closed at the writer's current position.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml
Imports System.Xml.Schema
Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.XPath
Imports Microsoft.Office.Interop
#End Region

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

#Region "Instance Context Reference"
    ''' <summary>
    ''' strType picks an instant ("I") or a duration ("D"), and strForYear must equal the four-digit
    ''' year of the current year, the previous year, or the year before the previous year. The fifth
    ''' branch is for that last case and only writes an instant. Any other combination writes
    ''' nothing. For example, if strFY is "2015-2016" and strPreviousYear is "2014-2015", then "I"
    ''' with "2015" gives id I2015 and "I" with "2014" gives id I2014.
    ''' </summary>
    Private Sub CreateContextReferenceCYPY(ByVal strType As String, ByVal strForYear As String, ByRef textWriter As XmlTextWriter)

        'Instant & Previous Year
        If strType = "I" And strForYear = Right(strPreviousYear, 4) Then
            ' The id is looked up first and recorded before the XML is written, so a second
            ' request for the same period in this run adds neither a row nor a duplicate context.
            ' The row keeps CompanyID and FY with the id.
            If dtContextReference.Select("ContextReference='I" & Right(strPreviousYear, 4) & "'").Length = 0 Then
                Dim drCR As DataRow = dtContextReference.NewRow
                drCR("CompanyID") = intCompanyID
                drCR("ContextReference") = "I" & Right(strPreviousYear, 4)
                drCR("FY") = strFY
                dtContextReference.Rows.Add(drCR)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "I" & Right(strPreviousYear, 4))
                textWriter.WriteStartElement("xbrli:entity")
                ' The identifier text is whatever the corporate ID box holds at the moment of
                ' writing; it is not checked here.
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' The year-end instant is built by taking the first six characters of the current
                ' end-date mask, the day and month with their separators, and adding the previous
                ' year. For example, "31/03/2016" and a previous year ending in 2015 give
                ' "31/03/2015", written as 2015-03-31. CDate parses with the current culture, so
                ' the mask's day and month order must match it.
                textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Right(strPreviousYear, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        'Instant & FY
        If strType = "I" And strForYear = Right(strFY, 4) Then
            ' Same steps as the previous-year instant, but using the year at the end of strFY.
            If dtContextReference.Select("ContextReference='I" & Right(strFY, 4) & "'").Length = 0 Then
                Dim drCR As DataRow = dtContextReference.NewRow
                drCR("CompanyID") = intCompanyID
                drCR("ContextReference") = "I" & Right(strFY, 4)
                drCR("FY") = strFY
                dtContextReference.Rows.Add(drCR)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "I" & Right(strFY, 4))
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' With the end-date mask "31/03/2016" and strFY ending in 2016, this writes
                ' 2016-03-31.
                textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Right(strFY, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        'Duration & Previous Year
        If strType = "D" And strForYear = Right(strPreviousYear, 4) Then
            ' The previous-year duration takes both dates in full from the separate prior-period
            ' boxes, and it does not build them from the current masks as the current-year
            ' contexts do.
            If dtContextReference.Select("ContextReference='D" & Right(strPreviousYear, 4) & "'").Length = 0 Then
                Dim drCR As DataRow = dtContextReference.NewRow
                drCR("CompanyID") = intCompanyID
                drCR("ContextReference") = "D" & Right(strPreviousYear, 4)
                drCR("FY") = strFY
                dtContextReference.Rows.Add(drCR)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "D" & Right(strPreviousYear, 4))
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDatePY.Text).ToString("yyyy-MM-dd"))
                textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDatePY.Text).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        'Duration & FY
        If strType = "D" And strForYear = Right(strFY, 4) Then
            ' In the current-year duration, the start year comes from the first four characters of
            ' strFY and the end year from the last four.
            If dtContextReference.Select("ContextReference='D" & Right(strFY, 4) & "'").Length = 0 Then
                Dim drCR As DataRow = dtContextReference.NewRow
                drCR("CompanyID") = intCompanyID
                drCR("ContextReference") = "D" & Right(strFY, 4)
                drCR("FY") = strFY
                dtContextReference.Rows.Add(drCR)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "D" & Right(strFY, 4))
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' For example, a start mask "01/04/2015" and strFY "2015-2016" give startDate
                ' 2015-04-01, and the end mask gives endDate 2016-03-31.
                textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDate.Text.Substring(0, 6) & Left(strFY, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Right(strFY, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        'Instant & PY


        If strType = "I" And strForYear = (Val(Right(strPreviousYear, 4)) - 1).ToString Then
            If dtContextReference.Select("ContextReference='I" & (Val(Right(strPreviousYear, 4)) - 1).ToString & "'").Length = 0 Then
                Dim drCR As DataRow = dtContextReference.NewRow
                drCR("CompanyID") = intCompanyID
                drCR("ContextReference") = "I" & (Val(Right(strPreviousYear, 4)) - 1).ToString
                drCR("FY") = strFY
                dtContextReference.Rows.Add(drCR)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "I" & (Val(Right(strPreviousYear, 4)) - 1).ToString)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")

                ' The year-end two years back is compared with the prior period's start. If it is
                ' the same or later, the day before that start is written instead, so this instant
                ' never falls inside the prior period. Example: a prior period starting 01/01/2015 and a
                ' computed date of 31/03/2015 give 2014-12-31.
                If CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Right(strPreviousYear, 4)) - 1).ToString).ToString("yyyy-MM-dd") >= CDate(frmCompanyIndex.mskStartDatePY.Text) Then
                    textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskStartDatePY.Text).AddDays(-1).ToString("yyyy-MM-dd"))
                Else
                    textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Right(strPreviousYear, 4)) - 1).ToString).ToString("yyyy-MM-dd"))
                End If

                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes a current-year duration context qualified by one typed dimension member. The id
    ''' combines the FY year, strMemberName and strRowNumber, so each row of a table gets its own
    ''' context.
    ''' </summary>
    Private Sub CreateContextReferenceDuration(ByRef strInstanceDurationName As String, ByRef textWriter As XmlTextWriter, ByVal strMemberName As String, ByVal strPrefix As String, Optional ByVal strAxis1 As String = "", Optional ByVal strRowNumber As String = "")

        ' strInstanceDurationName is ByRef, so the caller gets back the suffix it needs to build
        ' the matching contextRef, even when the context already exists and nothing is written.
        ' For example, member "Bank" and row "3" return "Bank3", and with strFY ending in 2016 the
        ' id is "D2016-Bank3".
        strInstanceDurationName = strMemberName & strRowNumber
        If dtContextReference.Select("ContextReference='D" & Right(strFY, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
            Dim drCR As DataRow = dtContextReference.NewRow
            drCR("CompanyID") = intCompanyID
            drCR("ContextReference") = "D" & Right(strFY, 4) & "-" & strInstanceDurationName
            drCR("FY") = strFY
            dtContextReference.Rows.Add(drCR)

            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "D" & Right(strFY, 4) & "-" & strInstanceDurationName)
            textWriter.WriteStartElement("xbrli:entity")
            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")
            ' The period is always the current financial year; this method never uses the
            ' prior-period dates.
            textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDate.Text.Substring(0, 6) & Left(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Right(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteEndElement()
            ' The dimension goes in xbrli:scenario after the period, not in a segment under the
            ' entity. Its dimension attribute is strPrefix, a colon, then the axis name.
            textWriter.WriteStartElement("xbrli:scenario")
            textWriter.WriteStartElement("xbrldi:typedMember", "")
            textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
            ' The listed axes have domain element names that do not follow from the axis name. For
            ' example, CategoriesOfRelatedPartiesAxis uses RelatedPartiesDomain rather than
            ' CategoriesOfRelatedPartiesDomain.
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
                    ' Any other axis gets its domain name by replacing "Axis" with "Domain"
                    ' everywhere in the name, for example "SomethingAxis" becomes
                    ' "SomethingDomain".
                    textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
            End Select
            ' The typed member's value is the row number with a prefix, for example row "3" gives
            ' SrNo_3, so rows under the same axis are told apart.
            textWriter.WriteString("SrNo_" & strRowNumber)
            ' These four closes end the domain element, typedMember, scenario and context, in that
            ' order.
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If

    End Sub


    ''' <summary>
    ''' This writes the previous-year instant on its own, with the same id and date as the matching
    ''' branch of CreateContextReferenceCYPY. It adds no row to dtContextReference, so calling it
    ''' twice writes the context twice unless something else records the id in between.
    ''' </summary>
    Private Sub CreateContextReferencePYInstance(ByRef textWriter As XmlTextWriter)

        'PY From IncExp
        If dtContextReference.Select("ContextReference='I" & Right(strPreviousYear, 4) & "'").Length = 0 Then
            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "I" & Right(strPreviousYear, 4))
            textWriter.WriteStartElement("xbrli:entity")
            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")
            textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Right(strPreviousYear, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If

    End Sub

    ''' <summary>
    ''' This is the current-year instant without recording the id; the date is the end-date mask's
    ''' day and month with the year taken from strFY.
    ''' </summary>
    Private Sub CreateContextReferenceCYInstance(ByRef textWriter As XmlTextWriter)

        If dtContextReference.Select("ContextReference='I" & Right(strFY, 4) & "'").Length = 0 Then
            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "I" & Right(strFY, 4))
            textWriter.WriteStartElement("xbrli:entity")
            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")
            textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Right(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If

    End Sub

    ''' <summary>
    ''' This is the previous-year duration without recording the id; both dates come in full from
    ''' the prior-period boxes.
    ''' </summary>
    Private Sub CreateContextReferencePYDuration(ByRef textWriter As XmlTextWriter)
        'PY From IncExp
        If dtContextReference.Select("ContextReference='D" & Right(strPreviousYear, 4) & "'").Length = 0 Then
            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "D" & Right(strPreviousYear, 4))
            textWriter.WriteStartElement("xbrli:entity")
            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")
            textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDatePY.Text).ToString("yyyy-MM-dd"))
            textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDatePY.Text).ToString("yyyy-MM-dd"))
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If
    End Sub

    ''' <summary>
    ''' This is the current-year duration without recording the id. Its start and end years are the
    ''' first and last four characters of strFY.
    ''' </summary>
    Private Sub CreateContextReferenceCYDuration(ByRef textWriter As XmlTextWriter)

        If dtContextReference.Select("ContextReference='D" & Right(strFY, 4) & "'").Length = 0 Then
            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "D" & Right(strFY, 4))
            textWriter.WriteStartElement("xbrli:entity")
            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")
            textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDate.Text.Substring(0, 6) & Left(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Right(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If
    End Sub

    ''' <summary>
    ''' This writes the instant for the year before the previous year, with the same id and date
    ''' rule as the last branch of CreateContextReferenceCYPY, but it does not record the id.
    ''' </summary>
    Private Sub CreateContextReferencePYofPYInstance(ByRef textWriter As XmlTextWriter)

        If dtContextReference.Select("ContextReference='I" & (Val(Right(strPreviousYear, 4)) - 1).ToString & "'").Length = 0 Then
            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "I" & (Val(Right(strPreviousYear, 4)) - 1).ToString)
            textWriter.WriteStartElement("xbrli:entity")
            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")

            ' dtDate is only used in the comparison. The Else branch parses the same text again
            ' instead of reusing dtDate.
            Dim dtDate As Date
            dtDate = CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Right(strPreviousYear, 4)) - 1).ToString)

            ' This follows the rule in CreateContextReferenceCYPY: a computed date on or after the
            ' prior period's start becomes the day before that start. Both methods therefore emit
            ' the same instant for this id.
            If dtDate.ToString("yyyy-MM-dd") >= CDate(frmCompanyIndex.mskStartDatePY.Text) Then
                textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskStartDatePY.Text).AddDays(-1).ToString("yyyy-MM-dd"))
            Else
                textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Right(strPreviousYear, 4)) - 1).ToString).ToString("yyyy-MM-dd"))
            End If

            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If

    End Sub

#End Region

    ' Unqualified Right(...) and Left(...) in this form mean the string functions, not the form's
    ' Right and Left properties, which would otherwise hide them.
    Private Shadows Function Right(ByVal str As String, ByVal Length As Integer) As String
        ' Strings.Right returns the whole string when it is shorter than Length, so a strFY
        ' shorter than four characters is used as it is.
        Return Strings.Right(str, Length)
    End Function

    ''' <summary>
    ''' As with Right, Strings.Left returns at most Length leading characters, so Left(strFY, 4) is
    ''' the start year only when strFY begins with a four-digit year.
    ''' </summary>
    Private Shadows Function Left(ByVal str As String, ByVal Length As Integer) As String
        Return Strings.Left(str, Length)
    End Function

End Class
