' Writes XBRL facts for one schedule table into an instance document. It reads the company's rows
' for the given year from SQL Server and maps each column to a taxonomy element. For each row it
' creates a context and emits one element per non-abstract value through the shared XmlTextWriter.
' Column names become element names by cutting period suffixes and applying per-table renames; the
' taxonomy row then supplies the prefix, period type and data type, which decide the context's
' period, the decimals and unitRef attributes and how the value is formatted. Some parent tables
' call the method again for a child table when a given column is reached, passing the parent row
' index. The TAG counter is passed by reference, and each written fact is logged in
' dtElementTaging with its TAG id and context reference.
Imports System.Xml
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Office.Interop
Imports WordApp = Microsoft.Office.Interop.Word.Application
Imports WordDoc = Microsoft.Office.Interop.Word.Document
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strAxis1 names the taxonomy element whose prefix goes into every context, while
    ''' strStartElement and strYearDetail feed context creation. intRowRef stays -1 for a top-level
    ''' call and holds the parent's zero-based row index for a nested call. strNatureOfRelatedParty
    ''' is only supplied by the related-party nesting. lnTAG is shared by reference across calls, so
    ''' TAG ids keep counting up through the whole document.
    ''' </summary>
    Private Sub WriteScheduleDetailsWithoutMember(ByVal strTableName As String, ByVal strAxis1 As String, _
        ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, _
            ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = -1, _
            Optional ByVal strNatureOfRelatedParty As String = "")
        ' Any runtime error jumps to the handler at the end, which abandons the rest of this table
        ' but returns normally to the caller.
        On Error GoTo MyErrorHandler
        Dim adp As SqlDataAdapter, mydatatable As DataTable
        Dim rowElementTaging As DataRow
        Dim ds As New DataSet
        Dim NeedTextBlock As Boolean, strBSLineItemPrefix As String, strContextRef As String
        Dim strElementName As String, lcBlnElementTagIsOpen As Boolean, lcBlnMandatoryItem As Boolean
        Dim rowIndex As Integer, colIndex As Integer
        Dim strContextRefShortName As String, strCntxtID As String
        Dim strElementShortName As String, strElementPrefix As String
        Dim strBlnElementValue As String
        Dim WbTextBlock As WebBrowser, rtfDisclosure As RTFtoHTML
        mydatatable = New DataTable
        NeedTextBlock = False
        ' The form-level connection is reused and only replaced when it is closed or broken, so
        ' repeated and nested calls share one open connection.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        ' These child tables hold several rows per parent row, linked by RelatedID, and are
        ' filtered to the parent row passed in intRowRef. Other tables return every row for the
        ' company, year and report type, ordered by ID so the context row numbers follow that
        ' order.
        If strTableName = "NotesDetailsNonCurrentInvestmentInPartnershipFY12" Or _
                strTableName = "NotesDetailsCurrentInvestmentInPartnershipFY12" Or _
                    strTableName = "NotesDetailsOfRelatedPartyTransactionFY12" Or _
                        strTableName = "NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary" Or _
                            strTableName = "NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany" Then
            StrSql = "Select * From [" & strTableName & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And RelatedID = @RelatedID And YearDetail = @YearDetail Order by ID"
        Else
            StrSql = "Select * From [" & strTableName & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        End If
        adp = New SqlDataAdapter(StrSql, cnTpXBRL)
        adp.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        ' A Nothing year is sent as an empty string rather than as a null parameter value.
        adp.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adp.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        adp.SelectCommand.Parameters.AddWithValue("@RelatedID", intRowRef)
        adp.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' The filled table is named by the literal text strTableName, not by the variable's value,
        ' and the next line reads it back under that same literal.
        adp.Fill(ds, "strTableName")
        mydatatable = ds.Tables("strTableName")
        strContextRef = ""
        ' Prefix of the axis element, read once and handed to every context created for this
        ' table; an axis absent from the taxonomy raises an error here and ends in the handler.
        strBSLineItemPrefix = CStr(dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0)("Prefix"))
        strCntxtID = ""
        For rowIndex = 0 To mydatatable.Rows.Count - 1
            ' Director and MSME rows whose key column is empty are skipped as a whole, so no
            ' context or fact is written for blank grid rows.
            If strTableName = "NotesDirectorsRemunerationAndOtherInformation-DetailsOfDirector" Then
                If IIf(IsDBNull(mydatatable.Rows(rowIndex)("NameofDirector")), "", mydatatable.Rows(rowIndex)("NameofDirector")) = "" Then
                    Continue For
                End If
            End If
            If strTableName = "NotesDetailsMSMEDFY12" Then
                If IIf(IsDBNull(mydatatable.Rows(rowIndex)("PrincipalDueRemainingUnpaid")), "", mydatatable.Rows(rowIndex)("PrincipalDueRemainingUnpaid")) = "" Then
                    Continue For
                End If
            End If
            ' Each column yields at most one fact; its name decides the taxonomy element and
            ' whether the value is an opening or a closing amount.
            For colIndex = 0 To mydatatable.Columns.Count - 1
                lcBlnMandatoryItem = False
                strContextRef = ""
                strElementName = mydatatable.Columns(colIndex).ColumnName
                ' Suffixes are cut by their exact length: '-Opening' and '-Closing' are 8
                ' characters, '-Brought Forward' 16 and '-Carried to Balance Sheet' 25, so a
                ' column 'Reserves-Opening' yields 'Reserves'. The suffix is checked again later
                ' on strElementName to choose the earlier instant date.
                If strElementName.EndsWith("-Opening") Then
                    strContextRef = strElementName.Substring(0, strElementName.Length - 8)
                ElseIf strElementName.EndsWith("-Closing") Then
                    strContextRef = strElementName.Substring(0, strElementName.Length - 8)
                ElseIf strElementName.EndsWith("-Brought Forward") Then
                    strContextRef = strElementName.Substring(0, strElementName.Length - 16)
                ElseIf strElementName.EndsWith("-Carried to Balance Sheet") Then
                    strContextRef = strElementName.Substring(0, strElementName.Length - 25)
                Else
                    strContextRef = strElementName
                End If
                ' Both guarantee tables share the column NameOfGuaranteedParty but map it to
                ' different taxonomy elements.
                If strTableName = "NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany" Then
                    If strElementName = "NameOfGuaranteedParty" Then
                        strContextRef = "NameOfGuaranteedPartyOnLoansBorrowedByCompany"
                    End If
                ElseIf strTableName = "NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary" Then
                    If strElementName = "NameOfGuaranteedParty" Then
                        strContextRef = "NameOfGuaranteedPartyOnLoansBorrowedBySubsidiary"
                    End If
                End If
                ' In a first year of filing there is no prior period, so opening columns are
                ' dropped when writing the current year's data.
                If strElementName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                    Continue For
                End If
                If strElementName = "DescriptionOfSignificantChange" And strTableName = "NotesDODiscloserFY12" Then
                    strContextRef = "DescriptionOfSignificantChangeSubsequentToInitialDisclosureInAmountOrTimingOfCashFlowsRelatingToAssetsToBeDisposedOrLiabilitiesToBeSettledAndEventsCausingSuchChange"
                End If
                ' Maps director-table column names to the taxonomy element names they must be
                ' looked up under, which differ in case or wording.
                If strTableName = "NotesDirectorsRemunerationAndOtherInformation-DetailsOfDirector" Then
                    If strContextRef = "TotalSalarytoDirector" Then
                        strContextRef = "SalaryToDirector"
                    ElseIf strContextRef = "NameofDirector" Then
                        strContextRef = "NameOfDirector"
                    ElseIf strContextRef = "QualificationofDirector" Then
                        strContextRef = "QualificationOfDirector"
                    ElseIf strContextRef = "PostRetirementBenefitsDirector" Then
                        strContextRef = "PostretirementBenefitsDirector"
                    End If
                End If
                ' When the parent reaches the named column, the child table is written in full for
                ' the current row before this column's own fact. The child call receives rowIndex
                ' as intRowRef, which selects child rows whose RelatedID equals this zero-based
                ' index and gives their contexts the parent's row number.
                If strTableName = "NotesDetailsNonCurrentInvestmentFY12" Then
                    If strElementName = "BasisOfValuationForNoncurrentInvestmentsCarriedAtOtherThanAtCost" Then
                        WriteScheduleDetailsWithoutMember("NotesDetailsNonCurrentInvestmentInPartnershipFY12", strAxis1, _
                        textWriter, lnTAG, strDecimals, "DetailsOfNoncurrentInvestmentMadeInPartnershipFirmsAbstract", _
                             strYearDetail, rowIndex)
                    End If
                ElseIf strTableName = "NotesDetailsCurrentInvestmentFY12" Then
                    If strElementName = "DetailsOfCurrentInvestmentsMadeInBodyCorporateWhichArePartlyPaid" Then
                        WriteScheduleDetailsWithoutMember("NotesDetailsCurrentInvestmentInPartnershipFY12", strAxis1, _
                        textWriter, lnTAG, strDecimals, "DetailsOfCurrentInvestmentMadeInPartnershipFirmsAbstract", _
                            strYearDetail, rowIndex)
                    End If
                ElseIf strTableName = "NotesDetailsOfRelatedPartyFY12" Then
                    ' The parent row's relationship description is passed on so the child call can
                    ' mark remuneration of key management personnel as mandatory.
                    If strElementName = "RelatedPartyTransactionsAbstract" Then
                        WriteScheduleDetailsWithoutMember("NotesDetailsOfRelatedPartyTransactionFY12", strAxis1, _
                        textWriter, lnTAG, strDecimals, "DisclosureOfRelationshipAndTransactionsBetweenRelatedPartiesTable", _
                            strYearDetail, rowIndex, _
                                IIf(IsDBNull(mydatatable.Rows(rowIndex)("DescriptionOfNatureOfRelatedPartyRelationship")), _
                                    "", mydatatable.Rows(rowIndex)("DescriptionOfNatureOfRelatedPartyRelationship")).ToString)
                    End If
                ElseIf strTableName = "NoteSubsidiaryInformationFY12" Then
                    ' Both guarantee child tables are written, one after the other, for the same
                    ' subsidiary row.
                    If strElementName = "AggregateAmountOfProfitLossOfSubsidiaryForPreviousYearsSinceItBecameSubsidiary" Then
                        WriteScheduleDetailsWithoutMember("NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary", strAxis1, textWriter, lnTAG, _
                            strDecimals, "DetailsOfSubsidiariesTable", strYearDetail, rowIndex)
                        WriteScheduleDetailsWithoutMember("NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany", strAxis1, textWriter, lnTAG, _
                            strDecimals, "DetailsOfSubsidiariesTable", strYearDetail, rowIndex)
                    End If
                End If
                ' Columns with no matching taxonomy element, such as key and bookkeeping columns,
                ' are skipped; the first matching taxonomy row supplies prefix, abstract flag,
                ' period type and data type.
                If dtTaxonomy.Select("ElementName ='" & strContextRef & "'").Length = 0 Then
                    Continue For
                End If
                strElementPrefix = CStr(dtTaxonomy.Select("ElementName='" & strContextRef & "'")(0)("Prefix"))
                ' Abstract elements carry no value and are never written as facts.
                If dtTaxonomy.Select("ElementName='" & strContextRef & "'")(0)("Abstract") <> "true" Then
                    If dtMandatory.Select("ElementName='" & strContextRef & "'").Length > 0 Then
                        lcBlnMandatoryItem = True
                    End If
                    Select Case strContextRef
                        ' For these identifier and date elements an empty cell means the value was
                        ' not given, so the column is skipped instead of writing an empty element.
                        Case "EarliestDateOfRedemption", "DateToWhichCapitalOfPartnershipFirmRelates", _
                                "DateOfInitialDisclosureEventInCaseOfDiscontinuedOperations", _
                                    "EndOfReportingPeriodOfFinancialStatementsOfAssociatesIfEndOfReportingPeriodIsDifferentFromEntitysEndOfReportingPeriod", _
                                        "PANOfAssociateEntityWhoseReportingDateIsDifferent", "CINOfMicroSmallAndMediumEnterprise", _
                                            "CINOfRelatedParty", "PermanentAccountNumberOfRelatedParty", "CINOfAmalgamatingCompany", _
                                                "CINOfAssociateEntity", "PANOfAssociateEntity", "CINOfAssociateEntityWhoseReportingDateIsDifferent", _
                                                    "CINOfJointVenturer", "PANOfJointVenturer", "CINOfJointVenturerWhoseReportingDateIsDifferent", _
                                                        "PANOfJointVenturerWhoseReportingDateIsDifferent", "CINOfSubsidiaryCompany", _
                                                            "PANOfSubsidiaryCompany", "CINOfGuaranteedPartyOnLoansBorrowedBySubsidiary", _
                                                                "CINOfGuaranteedPartyOnLoansBorrowedByCompany", "DateOfCeasingToBeSubsidiary", _
                                                                       "DateOfBecomingSubsidiary", _
                                                                            "SRNOfFilingOfBalanceSheetBySubsidiary"
                            If IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), "", mydatatable.Rows(rowIndex)(strElementName)) = "" Then
                                Continue For
                            End If
                    End Select
                    If strNatureOfRelatedParty = "Key Management Personnel" Then
                        If strContextRef = "RemunerationForKeyManagerialPersonnel" Then
                            lcBlnMandatoryItem = True
                        End If
                    End If

                    ' The TAG counter advances before the context is built, so this fact's id
                    ' attribute and its tagging record carry the same new number.
                    lnTAG = lnTAG + 1
                    strContextRefShortName = ""
                    ' Duration elements get a 'D' context for the year taken from the last four
                    ' characters of strYearDetail; a year detail ending in 2013 gives 'D2013-'
                    ' followed by strCntxtID as it stands after the call. The row number is
                    ' intRowRef+1 for a nested call and rowIndex+1 otherwise, so row 0 of a
                    ' top-level table uses '1'.
                    If dtTaxonomy.Select("ElementName='" & strContextRef & "'")(0)("PeriodType") = "duration" Then
                        CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strCntxtID, _
                         textWriter, strStartElement, strBSLineItemPrefix, strAxis1, "", "", "", "", "", _
                            IIf(intRowRef <> -1, (intRowRef + 1).ToString, (rowIndex + 1).ToString).ToString, "", False, "")
                        strContextRefShortName = String.Concat("D", Microsoft.VisualBasic.Right(strYearDetail, 4), "-", strCntxtID)
                    ElseIf dtTaxonomy.Select("ElementName='" & strContextRef & "'")(0)("PeriodType") = "instant" Then
                        ' Opening and brought-forward columns are instants one year back, so a
                        ' year ending 2013 gives 'I2012-…'; closing and other instant columns use
                        ' the year itself.
                        If strElementName.EndsWith("-Opening") Or strElementName.EndsWith("-Brought Forward") Then
                            CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, strCntxtID, _
                             textWriter, strStartElement, strBSLineItemPrefix, strAxis1, "", "", "", "", "", _
                                IIf(intRowRef <> -1, (intRowRef + 1).ToString, (rowIndex + 1).ToString).ToString, "", False, "")
                            strContextRefShortName = String.Concat("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, "-", strCntxtID)
                        Else
                            CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strCntxtID, _
                             textWriter, strStartElement, strBSLineItemPrefix, strAxis1, "", "", "", "", "", _
                                IIf(intRowRef <> -1, (intRowRef + 1).ToString, (rowIndex + 1).ToString).ToString, "", False, "")
                            strContextRefShortName = String.Concat("I", Microsoft.VisualBasic.Right(strYearDetail, 4), "-", strCntxtID)
                        End If

                    End If


                    ' The element is written as prefix:name and flagged open, so the error handler
                    ' can close it if writing the value fails.
                    strElementShortName = String.Concat(strElementPrefix, ":", strContextRef)
                    textWriter.WriteStartElement(strElementShortName)
                    lcBlnElementTagIsOpen = True
                    textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                    ' decimals follows the data type: monetary amounts and share counts use the
                    ' caller's strDecimals, percentages 4, decimal and pure numbers 2, and
                    ' per-share amounts INF. Other types get no decimals attribute.
                    Select Case dtTaxonomy.Select("ElementName='" & strContextRef & "'")(0)("DataType")
                        Case "xbrli:monetaryItemType"
                            textWriter.WriteAttributeString("decimals", strDecimals)
                        Case "num:percentItemType"
                            textWriter.WriteAttributeString("decimals", "4")
                        Case "xbrli:decimalItemType", "xbrli:pureItemType"
                            textWriter.WriteAttributeString("decimals", "2")
                        Case "num:perShareItemType"
                            textWriter.WriteAttributeString("decimals", "INF")
                        Case "xbrli:sharesItemType"
                            textWriter.WriteAttributeString("decimals", strDecimals)
                    End Select
                    ' Only written when a period type matched above; otherwise the element has no
                    ' contextRef.
                    If strContextRefShortName <> "" Then
                        textWriter.WriteAttributeString("contextRef", strContextRefShortName)
                    End If
                    ' Numeric types read a null cell as 0 through Val. Monetary amounts are first
                    ' scaled by ConvertToActualAmount using the company's level of rounding.
                    Select Case dtTaxonomy.Select("ElementName='" & strContextRef & "'")(0)("DataType")
                        Case "xbrli:monetaryItemType"
                            textWriter.WriteAttributeString("unitRef", "INR")
                            textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), 0, mydatatable.Rows(rowIndex)(strElementName)))))
                        Case "xbrli:decimalItemType"
                            textWriter.WriteAttributeString("unitRef", "INR")
                            textWriter.WriteString(Val(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), 0, mydatatable.Rows(rowIndex)(strElementName))))
                        Case "num:perShareItemType"
                            textWriter.WriteAttributeString("unitRef", "INRPerShare")
                            textWriter.WriteString(Val(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), 0, mydatatable.Rows(rowIndex)(strElementName))))
                        ' Percentages are stored as whole numbers and written as fractions, so
                        ' 12.5 becomes 0.125; pure items are scaled the same way.
                        Case "num:percentItemType"
                            textWriter.WriteAttributeString("unitRef", "Pure")
                            textWriter.WriteString((Val(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), 0, mydatatable.Rows(rowIndex)(strElementName))) * 0.01))
                        Case "xbrli:pureItemType"
                            textWriter.WriteAttributeString("unitRef", "Pure")
                            textWriter.WriteString((Val(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), 0, mydatatable.Rows(rowIndex)(strElementName))) * 0.01))
                        Case "xbrli:sharesItemType"
                            textWriter.WriteAttributeString("unitRef", "Shares")
                            textWriter.WriteString(Val(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), 0, mydatatable.Rows(rowIndex)(strElementName))))
                        ' Dates are written as yyyy-MM-dd, and an empty date leaves the element
                        ' with no content.
                        Case "xbrli:dateItemType"
                            If IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), "", mydatatable.Rows(rowIndex)(strElementName)) <> "" Then
                                textWriter.WriteString(CDate(CStr(mydatatable.Rows(rowIndex)(strElementName))).ToString("yyyy-MM-dd"))
                            End If
                        Case "xbrli:booleanItemType"
                            ' Comparison is case-insensitive after trimming: TRUE, 1, YES and Y
                            ' give true, while any other text, an empty cell or null gives false.
                            Select Case UCase(CStr(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), "", mydatatable.Rows(rowIndex)(strElementName))).Trim)
                                Case "TRUE", "1", "YES", "Y"
                                    strBlnElementValue = "true"
                                Case Else
                                    strBlnElementValue = "false"
                            End Select
                            textWriter.WriteString(strBlnElementValue)
                        Case "nonnum:textBlockItemType"
                            ' Text starting with '{\' is loaded into the rDisclosure control as
                            ' RTF, other text as plain text; either way the control's RTF is then
                            ' converted to HTML, and blank text writes nothing.
                            If IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), "", mydatatable.Rows(rowIndex)(strElementName)).ToString.StartsWith("{\") Then
                                rDisclosure.Rtf = IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), "", mydatatable.Rows(rowIndex)(strElementName))
                            Else
                                rDisclosure.Text = IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), "", mydatatable.Rows(rowIndex)(strElementName))
                            End If
                            If rDisclosure.Text.Trim <> "" Then
                                ' When the first converter returns nothing, RTFtoHTML produces the
                                ' HTML, which is saved to a temporary file numbered by
                                ' lnDisclosure and loaded into a hidden WebBrowser. The loop pumps
                                ' window messages until loading completes, then the browser's
                                ' document text is written. Raising lnDisclosure gives the next
                                ' text block its own file name.
                                If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                    rtfDisclosure = New RTFtoHTML
                                    WbTextBlock = New WebBrowser
                                    rtfDisclosure.rtf = rDisclosure.Rtf
                                    File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", rtfDisclosure.html)
                                    WbTextBlock.Visible = False
                                    WbTextBlock.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                    Do While WbTextBlock.ReadyState <> WebBrowserReadyState.Complete
                                        Application.DoEvents()
                                    Loop
                                    textWriter.WriteString(WbTextBlock.DocumentText)
                                    lnDisclosure = lnDisclosure + 1
                                    WbTextBlock.Stop()
                                    WbTextBlock.Dispose()
                                Else
                                    ' Otherwise the converter's output is passed through CleanHtml
                                    ' before writing.
                                    textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                End If
                            End If
                        Case Else
                            ' Other types, such as strings, are trimmed and passed through
                            ' ReplaceSpecialCharacter; a null cell writes an empty element.
                            textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(mydatatable.Rows(rowIndex)(strElementName)), "", mydatatable.Rows(rowIndex)(strElementName))).Trim))
                    End Select
                    textWriter.WriteEndElement()
                    lcBlnElementTagIsOpen = False
                    ' Each written fact is logged with its element, TAG id, context reference and
                    ' company, so later steps can find the fact by its TAG.
                    rowElementTaging = dtElementTaging.NewRow
                    rowElementTaging("ElementName") = strContextRef
                    rowElementTaging("TAGName") = String.Concat("TAG", lnTAG.ToString)
                    rowElementTaging("ContextRefence") = strContextRefShortName
                    rowElementTaging("CompanyID") = intCompanyID
                    dtElementTaging.Rows.Add(rowElementTaging)
                End If
            Next
        Next
MyExitHandler:
        Exit Sub
MyErrorHandler:
        ' If the failure happened while a fact was open, its end tag is written first so the
        ' document stays properly nested; the message names the table, and Resume leaves through
        ' the exit label.
        If lcBlnElementTagIsOpen = True Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume MyExitHandler
    End Sub
End Class
