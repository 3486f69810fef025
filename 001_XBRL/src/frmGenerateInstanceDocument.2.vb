Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a context name for one fact from its axis members, or from its member name and row
    ''' number, returns that name through strInstanceDurationName, and writes the matching XBRL
    ''' xbrli:context elements to textWriter. Up to five contexts are written: previous-year
    ''' instant, current-year instant, previous-year duration, current-year duration and, for the
    ''' table names listed below only, an instant one year before the previous year. The
    ''' previous-year contexts are skipped when chkFirstYearOfFiling is checked. dtContextReference
    ''' records each id written, so a repeated call with the same name writes nothing new, and every
    ''' element opened here is closed here, leaving the writer at the depth it had on entry.
    ''' </summary>
    Private Sub CreateContextReference(ByVal strTableName As String, ByRef strInstanceDurationName As String, ByRef textWriter As XmlTextWriter, ByVal strMemberName As String, ByVal strPrefix As String, Optional ByVal strAxis1 As String = "", Optional ByVal strAxis1Member As String = "", Optional ByVal strAxis2 As String = "", Optional ByVal strAxis2Member As String = "", Optional ByVal strAxis3 As String = "", Optional ByVal strAxis3Member As String = "", Optional ByVal strRowNumber As String = "")
        ' Set only for the table names in the Select Case below; it decides whether the final
        ' instant context, one year before the previous year, is written.
        Dim blnDoPY As Boolean
        Dim contextReferenceDR As DataRow

        ' The parameter is ByRef, so it is cleared first: whatever the caller passed in is
        ' discarded and the name built below is what the caller gets back.
        strInstanceDurationName = ""

        ' Matching is an exact string comparison, so a table name that differs in spelling or case
        ' falls to Case Else and gets no extra context.
        Select Case strTableName
            Case "DetailsOfClassesOfShareCapitalFY12", "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", _
            "NotesSubclassificationFY12-DetailProducingProertiesFY12", "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", _
            "NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12", "Notes ResurveAndSurplus - ChangesInReserveFY12", _
            "AdditionalDetailsBalanceSheet", "NotesOfDefinedBenefitPlansFY12", "NotesOtherProvisionDiscloserFY12", "CashFlowDirectMethod", _
                "CashFlowIndirectMethod"
                blnDoPY = True
            Case Else
                blnDoPY = False
        End Select

        ' Non-empty axis members are joined in axis order with "-" and empty ones are skipped; for
        ' example members "A", "" and "C" give "A-C", and "", "B", "" give "B".
        If strAxis1Member <> "" Then
            strInstanceDurationName = strAxis1Member
        End If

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

        ' With no axis member at all the name falls back to the member name, with the row number
        ' appended directly and no separator: member "Foo" and row "3" give "Foo3".
        If strInstanceDurationName = "" Then
            If strRowNumber = "" Then
                strInstanceDurationName = strMemberName
            Else
                strInstanceDurationName = strMemberName & strRowNumber
            End If
        End If

        'Create Context Reference for Previous Year, in case of Instant duration
        If chkFirstYearOfFiling.Checked = False Then
            ' Ids have the form period letter, four-character year, "-", then the name; "I" marks
            ' an instant and "D" a duration, and the year is the last four characters of
            ' strPreviousYear here or strFY further down. For name "A-C" and a suffix "1234" the
            ' id is "I1234-A-C". The Select on this table is the only check against writing the
            ' same context twice, so a row must be added whenever an element is written.
            If dtContextReference.Select("ContextReference='I" & Microsoft.VisualBasic.Right(strPreviousYear, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
                contextReferenceDR = dtContextReference.NewRow()
                contextReferenceDR.Item("CompanyID") = intCompanyID
                contextReferenceDR.Item("ContextReference") = "I" & Microsoft.VisualBasic.Right(strPreviousYear, 4) & "-" & strInstanceDurationName
                ' FY always stores strFY, the current year, even on rows for previous-year
                ' contexts.
                contextReferenceDR.Item("FY") = strFY
                dtContextReference.Rows.Add(contextReferenceDR)

                ' Each context is built as context, entity with identifier, period, then scenario,
                ' in that order.
                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "I" & Microsoft.VisualBasic.Right(strPreviousYear, 4) & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                ' The identifier text comes from the corporate ID box on frmCompanyIndex, so every
                ' context in the document shares the same scheme and identifier.
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' The instant keeps the first six characters of the masked end date and appends
                ' the four-character year, so the same day and month are rebuilt in the previous
                ' year; CDate parses this under the current culture and throws if it is not a
                ' valid date, and the result is written as yyyy-MM-dd.
                textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Microsoft.VisualBasic.Right(strPreviousYear, 4)).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                ' The scenario never ends up empty: there is an explicit member for each non-empty
                ' axis member, or, when the first axis member is empty, a typed member written
                ' after any explicit members for axes two and three.
                textWriter.WriteStartElement("xbrli:scenario")
                If strAxis1Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                    textWriter.WriteString(strPrefix & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis2)
                    textWriter.WriteString(strPrefix & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis3)
                    textWriter.WriteString(strPrefix & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                ' With no first axis member the first axis is used as a typed dimension; the value
                ' element is named by replacing "Axis" with "Domain" in the axis name, so an axis
                ' "XAxis" gives an element prefix:XDomain.
                If strAxis1Member = "" Then
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                    textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                    ' Without a row number the domain element is written with no content, so all
                    ' such facts share the same typed value.
                    If strRowNumber <> "" Then
                        textWriter.WriteString("SrNo_" & strRowNumber)
                    End If
                    textWriter.WriteEndElement()
                    textWriter.WriteEndElement()
                End If
                ' These two closes end the scenario and then the context element opened above.
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

        'Create Context Reference for Current Year for instant duration
        If dtContextReference.Select("ContextReference='I" & Microsoft.VisualBasic.Right(strFY, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
            ' Current-year instant: the same steps as the previous-year instant, but the year is
            ' the last four characters of strFY, and it is written whether or not this is a first
            ' filing.
            contextReferenceDR = dtContextReference.NewRow()
            contextReferenceDR.Item("CompanyID") = intCompanyID
            contextReferenceDR.Item("ContextReference") = "I" & Microsoft.VisualBasic.Right(strFY, 4) & "-" & strInstanceDurationName
            contextReferenceDR.Item("FY") = strFY
            dtContextReference.Rows.Add(contextReferenceDR)

            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "I" & Microsoft.VisualBasic.Right(strFY, 4) & "-" & strInstanceDurationName)
            textWriter.WriteStartElement("xbrli:entity")
            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")
            ' The end date's day and month are reused with the current year's last four
            ' characters, the same way as the previous-year instant.
            textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Microsoft.VisualBasic.Right(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteEndElement()
            ' The scenario content repeats the rules used for the previous-year instant, so
            ' contexts sharing a name differ only in id and period.
            textWriter.WriteStartElement("xbrli:scenario")
            If strAxis1Member <> "" Then
                textWriter.WriteStartElement("xbrldi:explicitMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                textWriter.WriteString(strPrefix & ":" & strAxis1Member)
                textWriter.WriteEndElement()
            End If
            If strAxis2Member <> "" Then
                textWriter.WriteStartElement("xbrldi:explicitMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis2)
                textWriter.WriteString(strPrefix & ":" & strAxis2Member)
                textWriter.WriteEndElement()
            End If
            If strAxis3Member <> "" Then
                textWriter.WriteStartElement("xbrldi:explicitMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis3)
                textWriter.WriteString(strPrefix & ":" & strAxis3Member)
                textWriter.WriteEndElement()
            End If
            If strAxis1Member = "" Then
                textWriter.WriteStartElement("xbrldi:typedMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                If strRowNumber <> "" Then
                    textWriter.WriteString("SrNo_" & strRowNumber)
                End If
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If

        'Create Context Reference for Previous Year, in case of Duration duration
        If chkFirstYearOfFiling.Checked = False Then
            ' Previous-year duration; unlike the current-year duration below, its dates are read
            ' whole from the previous-year start and end boxes rather than rebuilt from six
            ' characters plus a year.
            If dtContextReference.Select("ContextReference='D" & Microsoft.VisualBasic.Right(strPreviousYear, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
                contextReferenceDR = dtContextReference.NewRow()
                contextReferenceDR.Item("CompanyID") = intCompanyID
                contextReferenceDR.Item("ContextReference") = "D" & Microsoft.VisualBasic.Right(strPreviousYear, 4) & "-" & strInstanceDurationName
                contextReferenceDR.Item("FY") = strFY
                dtContextReference.Rows.Add(contextReferenceDR)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "D" & Microsoft.VisualBasic.Right(strPreviousYear, 4) & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' Both dates are parsed with CDate and reformatted as yyyy-MM-dd, so text that
                ' does not parse as a date throws here.
                textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDatePY.Text).ToString("yyyy-MM-dd"))
                textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDatePY.Text).ToString("yyyy-MM-dd"))
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:scenario")
                If strAxis1Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                    textWriter.WriteString(strPrefix & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis2)
                    textWriter.WriteString(strPrefix & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis3)
                    textWriter.WriteString(strPrefix & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                If strAxis1Member = "" Then
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                    textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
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

        'Create Context Reference for current Year, in case of Duration duration
        If dtContextReference.Select("ContextReference='D" & Microsoft.VisualBasic.Right(strFY, 4) & "-" & strInstanceDurationName & "'").Length = 0 Then
            ' Current-year duration, written on every call whose name is new, whether or not this
            ' is a first filing.
            contextReferenceDR = dtContextReference.NewRow()
            contextReferenceDR.Item("CompanyID") = intCompanyID
            contextReferenceDR.Item("ContextReference") = "D" & Microsoft.VisualBasic.Right(strFY, 4) & "-" & strInstanceDurationName
            contextReferenceDR.Item("FY") = strFY
            dtContextReference.Rows.Add(contextReferenceDR)

            textWriter.WriteStartElement("xbrli:context")
            textWriter.WriteAttributeString("id", "D" & Microsoft.VisualBasic.Right(strFY, 4) & "-" & strInstanceDurationName)
            textWriter.WriteStartElement("xbrli:entity")

            textWriter.WriteStartElement("xbrli:identifier", "")
            textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
            textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("xbrli:period", "")
            ' The start date combines the first six characters of the start date box with the
            ' first four characters of strFY, and the end date uses the end date box with the last
            ' four, so strFY must begin and end with a four-digit year.
            textWriter.WriteElementString("xbrli:startDate", CDate(frmCompanyIndex.mskStartDate.Text.Substring(0, 6) & Microsoft.VisualBasic.Left(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteElementString("xbrli:endDate", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & Microsoft.VisualBasic.Right(strFY, 4)).ToString("yyyy-MM-dd"))
            textWriter.WriteEndElement()
            ' The scenario is built exactly as for the instant contexts, so an instant and a
            ' duration context with the same name carry the same dimensions.
            textWriter.WriteStartElement("xbrli:scenario")
            If strAxis1Member <> "" Then
                textWriter.WriteStartElement("xbrldi:explicitMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                textWriter.WriteString(strPrefix & ":" & strAxis1Member)
                textWriter.WriteEndElement()
            End If
            If strAxis2Member <> "" Then
                textWriter.WriteStartElement("xbrldi:explicitMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis2)
                textWriter.WriteString(strPrefix & ":" & strAxis2Member)
                textWriter.WriteEndElement()
            End If
            If strAxis3Member <> "" Then
                textWriter.WriteStartElement("xbrldi:explicitMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis3)
                textWriter.WriteString(strPrefix & ":" & strAxis3Member)
                textWriter.WriteEndElement()
            End If
            If strAxis1Member = "" Then
                textWriter.WriteStartElement("xbrldi:typedMember", "")
                textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                If strRowNumber <> "" Then
                    textWriter.WriteString("SrNo_" & strRowNumber)
                End If
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
        End If

        ' Runs only when this is not a first filing and the table name was in the list at the top.
        If chkFirstYearOfFiling.Checked = False And blnDoPY = True Then
            'Create Context Reference for Previous to Previous Year, for the tables listed above only
            If dtContextReference.Select("ContextReference='I" & (Val(Microsoft.VisualBasic.Right(strPreviousYear, 4)) - 1).ToString & "-" & strInstanceDurationName & "'").Length = 0 Then
                contextReferenceDR = dtContextReference.NewRow()
                contextReferenceDR.Item("CompanyID") = intCompanyID
                contextReferenceDR.Item("ContextReference") = "I" & (Val(Microsoft.VisualBasic.Right(strPreviousYear, 4)) - 1).ToString & "-" & strInstanceDurationName
                contextReferenceDR.Item("FY") = strFY
                dtContextReference.Rows.Add(contextReferenceDR)

                textWriter.WriteStartElement("xbrli:context")
                textWriter.WriteAttributeString("id", "I" & (Val(Microsoft.VisualBasic.Right(strPreviousYear, 4)) - 1).ToString & "-" & strInstanceDurationName)
                textWriter.WriteStartElement("xbrli:entity")
                textWriter.WriteStartElement("xbrli:identifier", "")
                textWriter.WriteAttributeString("scheme", "http://www.mca.gov.in/CIN")
                textWriter.WriteString(frmCompanyIndex.txtCorporateID.Text)
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:period", "")
                ' The instant is normally the end date's day and month in that earlier year,
                ' rebuilt as in the other instants; if that date is on or after the previous-year
                ' start date, the day before the previous-year start is used instead, so this
                ' instant always falls before the previous period begins.
                If CDate(CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Microsoft.VisualBasic.Right(strPreviousYear, 4)) - 1).ToString).ToString("yyyy-MM-dd")) >= CDate(frmCompanyIndex.mskStartDatePY.Text) Then
                    ' AddDays(-1) moves back one calendar day and crosses month and year
                    ' boundaries as needed.
                    textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskStartDatePY.Text).AddDays(-1).ToString("yyyy-MM-dd"))
                Else
                    ' Otherwise the rebuilt date is written: the first six characters of the end
                    ' date box with the reduced year.
                    textWriter.WriteElementString("xbrli:instant", CDate(frmCompanyIndex.mskEndDate.Text.Substring(0, 6) & (Val(Microsoft.VisualBasic.Right(strPreviousYear, 4)) - 1).ToString).ToString("yyyy-MM-dd"))
                End If

                textWriter.WriteEndElement()
                textWriter.WriteStartElement("xbrli:scenario")
                If strAxis1Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                    textWriter.WriteString(strPrefix & ":" & strAxis1Member)
                    textWriter.WriteEndElement()
                End If
                If strAxis2Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis2)
                    textWriter.WriteString(strPrefix & ":" & strAxis2Member)
                    textWriter.WriteEndElement()
                End If
                If strAxis3Member <> "" Then
                    textWriter.WriteStartElement("xbrldi:explicitMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis3)
                    textWriter.WriteString(strPrefix & ":" & strAxis3Member)
                    textWriter.WriteEndElement()
                End If
                ' As in the other contexts, an empty first axis member yields a typed member, here
                ' possibly after explicit members for axes two and three.
                If strAxis1Member = "" Then
                    textWriter.WriteStartElement("xbrldi:typedMember", "")
                    textWriter.WriteAttributeString("dimension", strPrefix & ":" & strAxis1)
                    textWriter.WriteStartElement(strPrefix & ":" & strAxis1.Replace("Axis", "Domain"), "")
                    If strRowNumber <> "" Then
                        textWriter.WriteString("SrNo_" & strRowNumber)
                    End If
                    textWriter.WriteEndElement()
                    textWriter.WriteEndElement()
                End If
                ' Closes the scenario and then the context, returning the writer to the depth it
                ' had when the method was called.
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            End If
        End If

    End Sub
End Class
