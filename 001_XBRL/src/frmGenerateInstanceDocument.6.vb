' Gathers the footnote text stored against financial-statement schedules for one company, year and
' report type, and writes it into an XBRL instance as a single footnote link.
' CollectAndWriteFootNotes starts from the rows already in the FootNote table. It then reads which
' schedules apply to the balance sheet or to profit and loss, maps each schedule name to the table
' that holds its data, and turns each non-empty current-year or previous-year footnote into a row
' keyed by element, year and tag. The tag comes from the form's shared dtElementTaging table, so
' that table must be filled before this runs, and the caller must have the writer placed where the
' footnoteLink element belongs. It also relies on cnTpXBRL, strFY, intCompanyID and
' intNatureOfReport being set elsewhere on the form.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Math
Imports Microsoft.Office.Interop
Imports FarPoint.Win.Spread
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds footnote entries to the open writer. blnBalanceSheet is tested first, so when both
    ''' flags are True only balance-sheet schedules are read. Nothing is written when no footnote
    ''' rows are collected.
    ''' </summary>
    Private Sub CollectAndWriteFootNotes(ByRef textWriter As XmlTextWriter, ByVal blnBalanceSheet As Boolean, ByVal blnPL As Boolean)
        ' Any runtime error jumps to L1, which reports and logs it and then leaves the method. A
        ' failure part-way therefore stops all later schedules, and whatever was already sent to
        ' textWriter stays there.
        On Error GoTo L1
        Dim strSched As String
        Dim adp As SqlDataAdapter
        Dim adpschd As SqlDataAdapter
        Dim adpFootNotes As SqlDataAdapter
        Dim drFootNOte As DataRow
        Dim dsFootNotes As New DataSet
        Dim ds As DataSet
        Dim dsTable As DataTable
        Dim dtLoad As New DataTable
        ds = New DataSet
        Dim dt As New DataTable
        Dim ds1 As New DataSet
        Dim dtFootNotes As New DataTable
        Dim intRows, i As Integer
        Dim StrCurrNPrev, strElementID, strTagName As String
        Dim index As Integer
        ' Reopens the shared connection when it is closed or broken; an open connection is reused
        ' as it is.
        If (cnTpXBRL.State = ConnectionState.Closed) Or (cnTpXBRL.State = ConnectionState.Broken) Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' dtFootNotes starts with every row already in the FootNote table, and the rows built
        ' below are added to it, so stored and collected footnotes are written together in one
        ' link.
        StrSql = "Select * From FootNote"
        adp = New SqlDataAdapter(StrSql, cnTpXBRL)
        ds1.Clear()
        dtFootNotes.Clear()
        adp.Fill(ds1, "FootNote")
        dtFootNotes = ds1.Tables("FootNote")

        ' Selects the schedules flagged for the chosen statement or for both. The ID order sets
        ' the order in which schedules, and so their footnotes, are collected and written.
        If blnBalanceSheet Then
            StrSql = "Select * From [Applicability Of Schedule] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And Applicability IN('Balance sheet','Both') And ReportType = " & intNatureOfReport.ToString & " Order by ID"
        ElseIf blnPL Then
            StrSql = "Select * From [Applicability Of Schedule] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And Applicability IN('Profit and Loss','Both') And ReportType = " & intNatureOfReport.ToString & " Order by ID"
        End If
        adpschd = New SqlDataAdapter(StrSql, cnTpXBRL)
        ' FY is passed as a parameter, and a Nothing strFY is sent as an empty string rather than
        ' as a null.
        adpschd.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adpschd.Fill(dsFootNotes, "Schedule")
        dsTable = dsFootNotes.Tables("Schedule")
        ' Makes one pass per applicable schedule. With no applicable schedules, only the stored
        ' FootNote rows can end up in the output.
        For intRows = 0 To dsTable.Rows.Count - 1
            ' Maps each schedule, by its bracketed taxonomy label or its short name, to the data
            ' table that stores its rows. An empty result means there is no table to read and the
            ' schedule is skipped; unknown names fall to Case Else and are skipped the same way.
            Select Case (dsTable.Rows(intRows)("ScheduleName"))
                Case "[100100] Balance sheet", "BalanceSheet"
                    strSched = "BalanceSheetFY12"
                Case "[100200] Statement of profit and loss", "StatementOfProfitAndLoss"
                    strSched = "IncomeStatementMain"
                Case "[100300] Cash flow statement, direct", "CashFlowStatementDirect"
                    strSched = "CashFlowDirectMethod"
                Case "[100400] Cash flow statement, indirect", "CashFlowStatementIndirect"
                    strSched = "CashFlowIndirectMethod"
                Case "[200100] Notes - Share capital", "ShareCapital"
                    strSched = "Share Capital"
                Case "[200200] Notes - Reserves and surplus", "ReservesAndSurplus"
                    strSched = "ReservsAndSurplus"
                Case "[200300] Notes - Borrowings", "Borrowings"
                    strSched = "NotesBorrowingFY12"
                Case "[200400] Notes - Non-current investments", "NoncurrentInvestments"
                    strSched = "NotesNonCurrentInvestmentFY12"
                Case "[200500] Notes - Current investments", "CurrentInvestments"
                    strSched = "NotesCurrentInvestmentFY12"
                Case "[200600] Notes - Subclassification and notes on liabilities and assets", "SubclassificationAndNotesOnLiabilitiesAndAssets"
                    strSched = "NotesSubclassificationFY12"
                Case "[200700] Notes - Additional disclosures on balance sheet", "AdditionalDisclosuresOnBalanceSheet"
                    strSched = "AdditionalDetailsBalanceSheet"
                Case "[200800] Notes - Disclosure of accounting policies, changes in accounting policies and estimates", "DisclosureOfAccountingPoliciesChangesInAccountingPoliciesAndEstimates"
                    strSched = "NotesChangesInAccountingPolicies"
                Case "[200900] Notes - Events occurring after balance sheet date", "EventsOccurringAfterBalanceSheetDate"
                    strSched = "NotesEventsOccuringAfterBalanceSheetDate"
                Case "[201000] Notes - Tangible assets", "TangibleAssets"
                    strSched = "NotesTangibleAssetsFY12"
                Case "[201100] Notes - Intangible assets", "IntangibleAssets"
                    strSched = "NotesIntangibleAssets"
                Case "[201200] Notes - Employee benefits", "EmployeeBenefits"
                    strSched = "NotesEmployeeBenefits"
                Case "[201300] Notes - Segments", "Segments"
                    strSched = "NotesSegmentReporting"
                Case "[201400] Notes - Leases", "Leases"
                    strSched = "NotesLeases"
                Case "[201500] Notes - Impairment", "Impairment"
                    strSched = "NotesImpairmentAssets"
                Case "[201600] Notes - Related party", "RelatedParty"
                    strSched = "NotesRelatedParty"
                Case "[201700] Notes - Government grants", "GovernmentGrants"
                    strSched = "NotesGovernmentGrantAndSubsidies"
                Case "[201800] Notes - Borrowing cost", "BorrowingCost"
                    strSched = "NotesBorrowingCostFY12"
                Case "[201900] Notes - Income taxes", "IncomeTaxes"
                    strSched = "NotesProvisionsAndContingencies"
                Case "[202000] Notes - Discontinuing operations", "DiscontinuingOperations"
                    strSched = "NotesDiscontinuingOperations"
                Case "[202100] Notes - Other provisions, contingent liabilities and contingent assets", "OtherProvisionsContingentLiabilitiesAndContingentAssets"
                    strSched = "NotesOtherProvisionsContingentLiabilitiesandContingentAssetsFY12"
                Case "[202200] Notes - Effects of changes in foreign exchange rates", "EffectsOfChangesInForeignExchangeRates"
                    strSched = "NotesForeignExchangeTransactions"
                Case "[202300] Notes - Amalgamation", "Amalgamation"
                    strSched = "NotesAmalgamationFY12"
                Case "[202400] Notes - Investments in associates", "InvestmentsInAssociates"
                    strSched = ""
                Case "[202500] Notes - Financial reporting of interests in joint ventures", "FinancialReportingOfInterestsInJointVentures"
                    strSched = ""
                Case "[202600] Notes - Consolidated financial statements", "ConsolidatedFinancialStatements"
                    strSched = "NotesConsolidatedFinancialStatementsFY12"
                Case "[202700] Notes - Cash flow statements", "CashFlowStatements"
                    strSched = "NotesCashFlowStatementAndBalance"
                Case "[202800] Notes - Subsidiary information", "SubsidiaryInformation"
                    strSched = ""
                Case "[300100] Notes - Revenue", "Revenue"
                    strSched = "NotesRevenueFY12"
                Case "[300200] Notes - Construction contracts", "ConstructionContracts"
                    strSched = "NotesConstructionContractsFY12"
                Case "[300300] Notes - Earnings per share", "EarningsPerShare"
                    strSched = "NotesEarningPerShare"
                Case "[300400] Notes - Employee share-based payments", "EmployeeSharebasedPayments"
                    strSched = "NotesEmployeeSharebasedPaymentsFY12"
                Case "[300500] Notes - Subclassification and notes on income and expenses", "SubclassificationAndNotesOnIncomeAndExpenses"
                    strSched = "NotesSubclassificationAndNotesOnIncomeAndExpensesFY12"
                Case "[300600] Notes - Additional information statement of profit and loss", "AdditionalInformationStatementOfProfitAndLoss"
                    strSched = "AdditionalDetailsIncomeStatement"
                Case "[300700] Notes - Director remuneration and other information", "DirectorRemunerationAndOtherInformation"
                    strSched = ""
                Case "[300800] Notes - Disclosures pertaining to real estate enterprises", "DisclosuresPertainingToRealEstateEnterprises"
                    strSched = "NotesDisclosurespertainingtorealestateFY12"
                Case "[300900] Notes - Financial instruments", "FinancialInstruments"
                    strSched = "NotesFinancialinstrumentsFY12"
                Case "[400100] Disclosure of general information about company", ""
                    strSched = ""
                Case "[400200] Disclosures - Auditors report", "AuditorsReport"
                    strSched = "DisclosuresAuditorsReport"
                Case "[400300] Disclosures - Signatories of balance sheet", "SignatoriesOfBalanceSheet"
                    strSched = ""
                Case "[400400] Disclosures - Directors report", "DirectorsReport"
                    strSched = "DisclosuresDirectorReport"
                Case Else
                    strSched = ""
            End Select
            ' Reads only the rows of this schedule's table that carry a current-year or
            ' previous-year footnote, for the same company, year and report type.
            If strSched <> "" Then
                StrSql = "Select * From [" & strSched & "] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " And (FootNotesCY <> '' or FootNotesPY <> '' ) Order by ID"
                adpFootNotes = New SqlDataAdapter(StrSql, cnTpXBRL)
                adpFootNotes.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
                ' ds and dtLoad are reused for every schedule, and clearing them first keeps rows
                ' from the previous schedule out of this pass.
                ds.Clear()
                dtLoad.Clear()
                adpFootNotes.Fill(ds, "Table")
                dtLoad = ds.Tables("Table")
                ' Each footnoted row can yield zero, one or two entries: one for each year whose
                ' note is non-empty and whose tag is found.
                For index = 0 To dtLoad.Rows.Count - 1
                    strTagName = ""
                    ' ElementName may carry a suffix marking its place in a roll-forward, and the
                    ' suffix is cut off to get the plain element id used to find the tag. For
                    ' example, 'X-Closing' (9 characters) minus the 8 characters of '-Closing'
                    ' leaves 'X'. The 16 and 25 removed in the later branches are the lengths of
                    ' '-Brought Forward' and '-Carried to Balance Sheet'.
                    StrCurrNPrev = dtLoad.Rows(index)("ElementName").ToString.Trim
                    If StrCurrNPrev.EndsWith("-Opening") = True Then
                        strElementID = StrCurrNPrev.Substring(0, StrCurrNPrev.Length - 8)
                    ElseIf StrCurrNPrev.EndsWith("-Closing") = True Then
                        strElementID = StrCurrNPrev.Substring(0, StrCurrNPrev.Length - 8)
                    ElseIf StrCurrNPrev.EndsWith("-Brought Forward") = True Then
                        strElementID = StrCurrNPrev.Substring(0, StrCurrNPrev.Length - 16)
                    ElseIf StrCurrNPrev.EndsWith("-Carried to Balance Sheet") = True Then
                        strElementID = StrCurrNPrev.Substring(0, StrCurrNPrev.Length - 25)
                    Else
                        strElementID = StrCurrNPrev
                    End If
                    ' Opening rows are keyed on the first four characters of strFY: the
                    ' current-year note uses that year, and the previous-year note uses that year
                    ' minus one. With strFY '2012-2013' these give 2012 and 2011.
                    If StrCurrNPrev.EndsWith("-Opening") = True Then
                        ' A DBNull footnote is treated as empty and produces no entry.
                        If IIf(IsDBNull(dtLoad.Rows(index)("FootNotesCY")) = True, "", dtLoad.Rows(index)("FootNotesCY")) <> "" Then
                            ' Looks for a tagging row for this element whose context reference
                            ' ends with the year. Only the first match is used, and when nothing
                            ' matches the note is dropped without any message.
                            If dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Left(strFY, 4) & "'").Length > 0 Then
                                strTagName = dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Left(strFY, 4) & "'")(0)("TAGName")
                                drFootNOte = dtFootNotes.NewRow
                                ' The label joins element, year and tag, for example 'X_2012_T'.
                                ' It becomes the locator label, and with 'footnote_' in front it
                                ' becomes the footnote label; the arc written below joins the two.
                                drFootNOte("ElementName") = strElementID & "_" & Microsoft.VisualBasic.Left(strFY, 4) & "_" & strTagName
                                ' The leading '#' makes the locator point at the element in this
                                ' same document whose id equals the tag name.
                                drFootNOte("TagName") = "#" & strTagName
                                drFootNOte("FootNote") = dtLoad.Rows(index)("FootNotesCY")
                                dtFootNotes.Rows.Add(drFootNOte)
                            End If
                        End If
                        If IIf(IsDBNull(dtLoad.Rows(index)("FootNotesPY")) = True, "", dtLoad.Rows(index)("FootNotesPY")) <> "" Then
                            ' The previous-year key is the numeric value of the first four
                            ' characters minus one, turned back into text; '2012' gives '2011'.
                            If dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & (Val(Microsoft.VisualBasic.Left(strFY, 4)) - 1).ToString & "'").Length > 0 Then
                                strTagName = dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & (Val(Microsoft.VisualBasic.Left(strFY, 4)) - 1).ToString & "'")(0)("TAGName")
                                drFootNOte = dtFootNotes.NewRow
                                drFootNOte("ElementName") = strElementID & "_" & (Val(Microsoft.VisualBasic.Left(strFY, 4)) - 1).ToString & "_" & strTagName
                                drFootNOte("TagName") = "#" & strTagName
                                drFootNOte("FootNote") = dtLoad.Rows(index)("FootNotesPY")
                                dtFootNotes.Rows.Add(drFootNOte)
                            End If
                        End If
                    ElseIf StrCurrNPrev.EndsWith("-Closing") = True Then
                        If IIf(IsDBNull(dtLoad.Rows(index)("FootNotesCY")) = True, "", dtLoad.Rows(index)("FootNotesCY")) <> "" Then
                            If dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Right(strFY, 4) & "'").Length > 0 Then
                                strTagName = dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Right(strFY, 4) & "'")(0)("TAGName")
                                drFootNOte = dtFootNotes.NewRow
                                drFootNOte("ElementName") = strElementID & "_" & Microsoft.VisualBasic.Right(strFY, 4) & "_" & strTagName
                                drFootNOte("TagName") = "#" & strTagName
                                drFootNOte("FootNote") = dtLoad.Rows(index)("FootNotesCY")
                                dtFootNotes.Rows.Add(drFootNOte)
                            End If
                        End If
                    Else
                        If IIf(IsDBNull(dtLoad.Rows(index)("FootNotesCY")) = True, "", dtLoad.Rows(index)("FootNotesCY")) <> "" Then
                            If dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Right(strFY, 4) & "'").Length > 0 Then
                                strTagName = dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Right(strFY, 4) & "'")(0)("TAGName")
                                drFootNOte = dtFootNotes.NewRow
                                drFootNOte("ElementName") = strElementID & "_" & Microsoft.VisualBasic.Right(strFY, 4) & "_" & strTagName
                                drFootNOte("TagName") = "#" & strTagName
                                drFootNOte("FootNote") = dtLoad.Rows(index)("FootNotesCY")
                                dtFootNotes.Rows.Add(drFootNOte)
                            End If
                        End If
                        ' The same lookup as above, but keyed on the first four characters, so a
                        ' previous-year note here shares its year with an opening row's
                        ' current-year note.
                        If IIf(IsDBNull(dtLoad.Rows(index)("FootNotesPY")) = True, "", dtLoad.Rows(index)("FootNotesPY")) <> "" Then
                            If dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Left(strFY, 4) & "'").Length > 0 Then
                                strTagName = dtElementTaging.Select("ElementName = '" & strElementID & "' And ContextRefence Like '%" & Microsoft.VisualBasic.Left(strFY, 4) & "'")(0)("TAGName")
                                drFootNOte = dtFootNotes.NewRow
                                drFootNOte("ElementName") = strElementID & "_" & Microsoft.VisualBasic.Left(strFY, 4) & "_" & strTagName
                                drFootNOte("TagName") = "#" & strTagName
                                drFootNOte("FootNote") = dtLoad.Rows(index)("FootNotesPY")
                                dtFootNotes.Rows.Add(drFootNOte)
                            End If
                        End If
                    End If
                Next
            End If
        Next
        ' Writes one footnoteLink that holds, for each collected row, a locator, a footnote
        ' resource and an arc between them, using the standard XBRL link, footnote and
        ' fact-footnote roles.
        If dtFootNotes.Rows.Count > 0 Then
            textWriter.WriteStartElement("link:footnoteLink")
            textWriter.WriteAttributeString("xlink:type", "extended")
            textWriter.WriteAttributeString("xlink:role", "http://www.xbrl.org/2003/role/link")
            For i = 0 To dtFootNotes.Rows.Count - 1
                textWriter.WriteStartElement("link:loc")
                textWriter.WriteAttributeString("xlink:type", "locator")
                ' Rows read from the FootNote table are written the same way, so their TagName and
                ' ElementName columns are used exactly as stored.
                textWriter.WriteAttributeString("xlink:href", dtFootNotes.Rows(i)("TagName"))
                textWriter.WriteAttributeString("xlink:label", dtFootNotes.Rows(i)("ElementName"))
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("link:footnote")
                textWriter.WriteAttributeString("xlink:type", "resource")
                textWriter.WriteAttributeString("xlink:label", "footnote_" & dtFootNotes.Rows(i)("ElementName"))
                textWriter.WriteAttributeString("xlink:role", "http://www.xbrl.org/2003/role/footnote")
                ' Each note is marked as English text, and WriteString escapes any markup
                ' characters in the note.
                textWriter.WriteAttributeString("xml:lang", "en")
                textWriter.WriteString(dtFootNotes.Rows(i)("FootNote"))
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("link:footnoteArc")
                textWriter.WriteAttributeString("xlink:type", "arc")
                textWriter.WriteAttributeString("xlink:arcrole", "http://www.xbrl.org/2003/arcrole/fact-footnote")
                ' The arc's from and to repeat the locator and footnote labels above, and that
                ' pairing is what ties the fact to its note.
                textWriter.WriteAttributeString("xlink:from", dtFootNotes.Rows(i)("ElementName"))
                textWriter.WriteAttributeString("xlink:to", "footnote_" & dtFootNotes.Rows(i)("ElementName"))
                textWriter.WriteAttributeString("order", "1.0")
                textWriter.WriteEndElement()
            Next
            ' Closes footnoteLink and leaves the writer open for the caller.
            textWriter.WriteEndElement()
        End If
L0:
        Exit Sub
L1:
        ' On error, the message box shows the schedule table being processed, which is empty if
        ' the failure came before any mapped schedule. The error is then logged and control
        ' resumes at L0 to leave the method.
        MsgBox(strSched, MsgBoxStyle.Critical)
        LogError(Err.Description, "")
        Resume L0
    End Sub
End Class
