' Builds an XBRL instance document for the statement of profit and loss when its button is
' clicked. The handler checks the license and clears temporary disclosure files. It then deletes
' the company's stored element-tagging and context-reference rows and reloads both into shared
' data tables. After the user picks a save path, it opens one XML writer and emits the root
' element, its namespace declarations, the schema reference and four unit definitions. It then
' hands that same writer, a running count and a decimals string to the schedule writers in a fixed
' order, skipping optional notes the applicability table does not mark for profit and loss and
' skipping previous-year copies on a first-year filing. General company facts, product details and
' footnotes close the document.
Imports System.Xml
Imports System.Text
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every writer call below shares XWriter, lngCnt and strDecimalValue and runs while the root
    ''' element is open. The order of the calls is the order in which the facts appear in the output
    ''' file, so moving a call moves its facts in the document.
    ''' </summary>
    Private Sub btnGeneratePLAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneratePLAccount.Click
        ' With this in effect a statement that raises an error sends control to the handler at the
        ' end. A failed query, delete or write therefore stops the method, the file is closed, the
        ' error is logged and no success message is shown.
        On Error GoTo ErrHandler
        Dim i As Long
        ' Removes the current-year, previous-year and temporary disclosure HTML files numbered 1
        ' to lnDisclosure from the temp folder under the startup path. For example, lnDisclosure =
        ' 2 checks CY1, PY1 and Temp1, then CY2, PY2 and Temp2. With lnDisclosure at zero or
        ' below, the loop body never runs.
        For i = 1 To lnDisclosure
            ' Each file is tested for existence first, so a file that is absent is skipped rather
            ' than handed to DeleteFile.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\TPDisclosureCY" & i.ToString & ".htm") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\TPDisclosureCY" & i.ToString & ".htm")
            End If
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\TPDisclosurePY" & i.ToString & ".htm") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\TPDisclosurePY" & i.ToString & ".htm")
            End If
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\TPDisclosureTemp" & i.ToString & ".htm") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\TPDisclosureTemp" & i.ToString & ".htm")
            End If
        Next
        ' The status is cleared before the checks below, any of which can exit early.
        lblStatus.Text = ""
        Dim sfdXBRL As New SaveFileDialog
        Dim adp As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim dt As New DataTable
        ' Running count handed to every writer call in this method. As a Long it starts at zero.
        Dim lngCnt As Long
        Dim objCmd As SqlClient.SqlCommand
        Dim Result As SqlClient.SqlDataReader
        Dim strTempStmtName As String
        ' Stays Nothing until the user confirms a save path, and the error handler depends on that
        ' to decide whether there is a file to close.
        Dim XWriter As XmlTextWriter
        Dim strDecimalValue As String
        Dim ReadComp As SqlClient.SqlDataReader
        ' Both license checks run before any database or disk work, so a demo or cost-audit-only
        ' license leaves the temp files and the stored tagging data untouched.
        If LicenseType = License_Type.DEMO_ACTIVE Then
            MsgBox("This is Demo Version. This Document will be created only in License Version." & vbCrLf & "For Licensing " & _
            "Contact Example Vendor Co., 555-0100, 555-0101", MsgBoxStyle.Information)
            Exit Sub
        End If
        If blnCostAuditOnly = True Then
            MsgBox("Your License is valid only for Cost Audit and Compliance Report. " & _
            "This Document will be created only in XBRL Balance Sheet & PL License Version." & vbCrLf & "For Licensing " & _
            "Contact Example Vendor Co., 555-0100, 555-0101", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Both shared tagging objects are emptied at the start and refilled from the database
        ' further down.
        dtElementTaging.Clear()
        dsElementTaging.Clear()
        ' Every listed rounding level maps to the same decimals string "2". A rounding text
        ' outside the list leaves strDecimalValue as Nothing, and that value is then passed to
        ' every writer call.
        Select Case frmCompanyIndex.cboLevelOfRounding.Text
            Case Is = "Actual"
                strDecimalValue = "2"
            Case Is = "Thousands"
                strDecimalValue = "2"
            Case Is = "Lakhs"
                strDecimalValue = "2"
            Case Is = "Millions"
                strDecimalValue = "2"
            Case Is = "Crores"
                strDecimalValue = "2"
            Case Is = "Billions"
                strDecimalValue = "2"
        End Select

        ' Loads this company's applicability settings for the selected year and report type,
        ' ordered by ID. CompanyID and ReportType are placed in the SQL text as numbers, while the
        ' year goes through the @FY parameter. The resulting dt stays in use to the end of the
        ' method and decides which optional notes are written.
        StrSql = "Select * From [Applicability Of Schedule] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY" & " And ReportType = " & intNatureOfReport.ToString & " Order by ID"

        adp = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        ' The parameter must be on the adapter's select command before Fill, because Fill executes
        ' that command.
        adp.SelectCommand.Parameters.AddWithValue("@FY", strFY)
        adp.Fill(ds, "Applicability Of Schedule")
        dt = ds.Tables("Applicability Of Schedule")
        ' Without any applicability rows, nothing is generated and the user is sent to the
        ' applicability form instead. No tagging or context data has been deleted yet at this
        ' point.
        If dt.Rows.Count = 0 Then
            MsgBox("You have not set the Applicability of the  Notes/Disclosures in Balance Sheet / Profit and Loss Account" & vbCrLf & "Please set the Applicability of Notes/Disclosures", MsgBoxStyle.Information)
            frmScheduleApplicability.Show()
            frmScheduleApplicability.BringToFront()
            Exit Sub
        End If
        ' Deletes every stored element-tagging row for the company, across all years. Reselecting
        ' the same company on the same connection straight after the delete fills the table with
        ' the database columns and no rows.
        StrSql = "Delete From ElementTagging Where CompanyID =" & intCompanyID.ToString
        objCmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        objCmd.ExecuteNonQuery()
        objCmd = Nothing
        StrSql = "Select * From ElementTagging Where CompanyID =" & intCompanyID.ToString
        daElementTaging = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        dsElementTaging.Clear()
        ' The adapter, dataset and table are declared outside this method, so what is set here
        ' remains available to the writer methods called later.
        daElementTaging.Fill(dsElementTaging, "ElementTagging")
        dtElementTaging.Clear()
        ' dtElementTaging is pointed at the dataset's table instead of keeping the object that was
        ' cleared on the previous line.
        dtElementTaging = dsElementTaging.Tables("ElementTagging")

        ' Context references are removed only for this company and year, whereas element tagging
        ' was removed for every year of the company. The reselect with the same filter then yields
        ' the column layout with no rows.
        StrSql = "Delete From ContextReference Where CompanyID =" & intCompanyID.ToString & " And FY = @FY"
        objCmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        objCmd.Parameters.AddWithValue("@FY", strFY)
        objCmd.ExecuteNonQuery()
        objCmd = Nothing
        StrSql = "Select * From ContextReference Where CompanyID =" & intCompanyID.ToString & " And FY = @FY"
        daContextReference = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        daContextReference.SelectCommand.Parameters.AddWithValue("@FY", strFY)
        dsContextReference.Clear()
        daContextReference.Fill(dsContextReference, "ContextReference")
        dtContextReference.Clear()
        dtContextReference = dsContextReference.Tables("ContextReference")

        ' Both deletes above have already run when this dialog opens. Cancelling here therefore
        ' exits with those stored rows gone and no file written.
        With sfdXBRL
            .Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*"
            .FilterIndex = 0
            .FileName = frmCompanyIndex.txtCompanyName.Text & "-" & "PL"
            .Title = "GalreRen XBRL 2012 - Save Profit & Loss A/c"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' UTF8Encoding(False) writes UTF-8 without a byte order mark. The file is created only
            ' once the dialog returns a path.
            XWriter = New XmlTextWriter(.FileName, New System.Text.UTF8Encoding(False))
        End With


        ' Indentation affects only layout. WriteStartDocument(True) adds standalone="yes" to the
        ' XML declaration.
        XWriter.Formatting = Formatting.Indented
        lblStatus.Text = "Please wait File writing is in process"
        XWriter.WriteStartDocument(True)
        ' Records the running application's product version as a comment at the top of the file.
        XWriter.WriteComment("GalreRen XBRL Version - " & Application.ProductVersion.ToString)
        ' The root element name carries its prefix inside the string. The prefixes used in the
        ' document are declared as plain xmlns attributes on this root, so later elements written
        ' with those prefixes resolve against these declarations. A fact using a prefix that is
        ' not declared here would not resolve.
        XWriter.WriteStartElement("xbrli:xbrl")
        XWriter.WriteAttributeString("xmlns:ref", "http://www.xbrl.org/2006/ref")
        XWriter.WriteAttributeString("xmlns:xbrldt", "http://xbrl.org/2005/xbrldt")
        XWriter.WriteAttributeString("xmlns:nonnum", "http://www.xbrl.org/dtr/type/non-numeric")

        ' These five declarations bind the taxonomy prefixes to the same dated taxonomy that the
        ' schema reference below names.
        XWriter.WriteAttributeString("xmlns:in-gaap", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-gaap")
        XWriter.WriteAttributeString("xmlns:in-ca", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-ca")
        XWriter.WriteAttributeString("xmlns:in-gaap-roles-2012-03-31", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-gaap-roles")
        XWriter.WriteAttributeString("xmlns:in-ca-roles-2012-03-31", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-ca-roles")
        XWriter.WriteAttributeString("xmlns:in-ci-ent", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-gaap/in-ci-ent")

        XWriter.WriteAttributeString("xmlns:link", "http://www.xbrl.org/2003/linkbase")
        XWriter.WriteAttributeString("xmlns:net", "http://www.xbrl.org/2009/role/net")
        XWriter.WriteAttributeString("xmlns:num", "http://www.xbrl.org/dtr/type/numeric")
        XWriter.WriteAttributeString("xmlns:xlink", "http://www.w3.org/1999/xlink")
        XWriter.WriteAttributeString("xmlns:iso4217", "http://www.xbrl.org/2003/iso4217")
        XWriter.WriteAttributeString("xmlns:xhtml", "http://www.w3.org/1999/xhtml")
        XWriter.WriteAttributeString("xmlns:negated", "http://www.xbrl.org/2009/role/negated")
        XWriter.WriteAttributeString("xmlns:xbrli", "http://www.xbrl.org/2003/instance")
        XWriter.WriteAttributeString("xmlns:xbrldi", "http://xbrl.org/2006/xbrldi")
        XWriter.WriteAttributeString("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")

        ' The xlink type and href are written as part of the element name string, so they appear
        ' in the start tag as given and the element has empty content. The href names the taxonomy
        ' schema that defines the facts in this instance.
        XWriter.WriteElementString("link:schemaRef xlink:type=""simple"" xlink:href=""http://www.mca.gov.in/XBRL/2012/08/02/Taxonomy/CnI/in-ci-ent-2012-03-31.xsd""", "")

        'Unit Declaration -Measured in units of Currency or Pure Value
        XWriter.WriteStartElement("xbrli:unit")
        ' In XBRL, numeric facts name their unit through unitRef. The ids written in this block
        ' (INR, INRPerShare, Shares and Pure) are therefore the values facts can refer to.
        XWriter.WriteAttributeString("id", "INR")
        XWriter.WriteElementString("xbrli:measure", "iso4217:INR")
        XWriter.WriteEndElement()
        ' The per-share unit divides INR by shares. The end calls in this block close the
        ' numerator, the denominator, the divide and the unit in that order. Dropping one would
        ' nest every later unit inside the still-open element.
        XWriter.WriteStartElement("xbrli:unit")
        XWriter.WriteAttributeString("id", "INRPerShare")
        XWriter.WriteStartElement("xbrli:divide")
        XWriter.WriteStartElement("xbrli:unitNumerator")
        XWriter.WriteElementString("xbrli:measure", "iso4217:INR")
        XWriter.WriteEndElement()
        XWriter.WriteStartElement("xbrli:unitDenominator")
        XWriter.WriteElementString("xbrli:measure", "xbrli:shares")
        XWriter.WriteEndElement()
        XWriter.WriteEndElement()
        XWriter.WriteEndElement()
        XWriter.WriteStartElement("xbrli:unit")
        XWriter.WriteAttributeString("id", "Shares")
        XWriter.WriteElementString("xbrli:measure", "xbrli:shares")
        XWriter.WriteEndElement()
        ' Pure is for values carrying neither a currency nor a share measure.
        XWriter.WriteStartElement("xbrli:unit")
        XWriter.WriteAttributeString("id", "Pure")
        XWriter.WriteElementString("xbrli:measure", "xbrli:pure")
        XWriter.WriteEndElement()


        'Write Profit/Loss A/c
        lblStatus.Text = "Please wait checking and writing [100200] Statement of profit and loss"
        ' The main statement is written first and unconditionally, followed by four notes that are
        ' also always written. lngCnt enters this first call at zero.
        WriteSchedule("IncomeStatementMain", XWriter, lngCnt, strDecimalValue)
        'Notes - Effects of foreign currency exchange rate changes
        lblStatus.Text = "Please wait checking and writing [202200] Notes - Effects of changes in foreign exchange rates"
        WriteSchedule("NotesForeignExchangeTransactions", XWriter, lngCnt, strDecimalValue)
        'Revenue
        lblStatus.Text = "Please wait checking and writing [300100] Notes - Revenue"
        WriteSchedule("NotesRevenueFY12", XWriter, lngCnt, strDecimalValue)
        'Subclassification and notes on income and expense
        lblStatus.Text = "Please wait checking and writing [300500] Notes - Subclassification and notes on income and expense"
        WriteSchedule("NotesSubclassificationAndNotesOnIncomeAndExpensesFY12", XWriter, lngCnt, strDecimalValue)
        'Additional Disclosures of Income Statement
        lblStatus.Text = "Please wait checking and writing Notes - Additional information statement of profit and loss"
        WriteSchedule("AdditionalDetailsIncomeStatement", XWriter, lngCnt, strDecimalValue)

        'Details of Raw Meterials consumed
        WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfRawMaterialsConsumedFY12", _
        "CategoriesOfRawMaterialsConsumedAxis", XWriter, lngCnt, strDecimalValue, _
        "DetailsOfRawMaterialsConsumedTable", strFY, 0, "RawMaterialsConsumed", False)
        ' Each detail table is written once for strFY and then, unless the first-year-of-filing
        ' box is ticked, again for strPreviousYear with the same schedule, axis and table names.
        ' Only the year argument differs between the two calls. The same pairing recurs for every
        ' detail table below, except amalgamation and principal products, which get the current
        ' year only.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfRawMaterialsConsumedFY12", _
               "CategoriesOfRawMaterialsConsumedAxis", XWriter, lngCnt, strDecimalValue, _
                 "DetailsOfRawMaterialsConsumedTable", strPreviousYear, 0, "RawMaterialsConsumed", False)
        End If

        'Details of Goods Purchased
        WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfGoodsPurchasedFY12", _
        "CategoriesOfGoodsPurchasedAxis", XWriter, lngCnt, strDecimalValue, _
        "DetailsOfGoodsPurchasedTable", strFY, 0, "GoodsPurchased", False)
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfGoodsPurchasedFY12", _
               "CategoriesOfGoodsPurchasedAxis", XWriter, lngCnt, strDecimalValue, _
                 "DetailsOfGoodsPurchasedTable", strPreviousYear, 0, "GoodsPurchased", False)
        End If

        'Details of Manufactured and Traded Goods 
        WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfManufacturedAndTradedGoodsFY12", _
        "CategoriesOfManufacturedAndTradedGoodsAxis", XWriter, lngCnt, strDecimalValue, _
        "DetailsOfManufacturedAndTradedGoodsTable", strFY, 0, "DescriptionOfFinishedGoods", False)
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfManufacturedAndTradedGoodsFY12", _
              "CategoriesOfManufacturedAndTradedGoodsAxis", XWriter, lngCnt, strDecimalValue, _
               "DetailsOfManufacturedAndTradedGoodsTable", strPreviousYear, 0, "DescriptionOfFinishedGoods", False)
        End If

        'Details of Work in Progress
        WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfWorkInProgressFY12", _
        "CategoriesOfWorkInProgressAxis", XWriter, lngCnt, strDecimalValue, _
        "DetailsOfWorkInProgressTable", strFY, 0, "WorkInProgress", False)
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfWorkInProgressFY12", _
                  "CategoriesOfWorkInProgressAxis", XWriter, lngCnt, strDecimalValue, _
                   "DetailsOfWorkInProgressTable", strPreviousYear, 0, "WorkInProgress", False)
        End If

        'Details of Purchases and Sales of Trading Companies
        WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfPurchasesAndSalesOfTradingCompaniesFY12", _
        "CategoriesOfTradedGoodsAxis", XWriter, lngCnt, strDecimalValue, _
        "DetailsOfPurchasesAndSalesOfTradingCompaniesTable", strFY, 0, "AmountOfPurchasesOfTradedGoods", False)
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesAdditionalInformationDetailsOfPurchasesAndSalesOfTradingCompaniesFY12", _
                "CategoriesOfTradedGoodsAxis", XWriter, lngCnt, strDecimalValue, _
                 "DetailsOfPurchasesAndSalesOfTradingCompaniesTable", strPreviousYear, 0, "AmountOfPurchasesOfTradedGoods", False)
        End If

        'Details of Raw Material Spare Parts & Components
        WriteScheduleDetailsOfRawMaterialsSparePartsAndComponentsConsumed("NotesAdditionalInformationDetailsOfRawMaterialsSparePartsAndComponentsConsumedFY12", XWriter, lngCnt, strDecimalValue, _
        "DetailsOfRawMaterialsSparePartsAndComponentsConsumedTable", strFY, 0, "ValueConsumed")
        ' Spare parts and components use a separate writer that takes no axis name, but they
        ' follow the same current-year then previous-year order.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsOfRawMaterialsSparePartsAndComponentsConsumed("NotesAdditionalInformationDetailsOfRawMaterialsSparePartsAndComponentsConsumedFY12", XWriter, lngCnt, strDecimalValue, _
        "DetailsOfRawMaterialsSparePartsAndComponentsConsumedTable", strPreviousYear, 0, "ValueConsumed")
        End If

        'Directors Remuneration and other Information
        If intNatureOfReport = 0 Then
            'Write Notes - Directors Remuneration and other Information
            lblStatus.Text = "Please wait checking and writing [300700] Notes - Director remuneration and other information"
            ' Director remuneration is written only when intNatureOfReport is 0. The text block
            ' comes from the first row matching this company, year and report type. No row, or a
            ' null or empty field, writes no text block.
            StrSql = "Select * From  [NotesDirectorsRemunerationAndOtherInformation]  Where FY = @FY" & " And CompanyID =" & intCompanyID.ToString & " And ReportType =" & intNatureOfReport.ToString
            objCmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            objCmd.Parameters.AddWithValue("@FY", strFY)
            Result = objCmd.ExecuteReader
            If Result.Read Then
                ' IIf turns a DBNull field into an empty string, so the comparison never meets
                ' DBNull. IIf evaluates both branches, but that only reads the same field twice.
                If IIf(IsDBNull(Result("DisclosureOfDirectorsAndRemunerationToDirectorsExplanatory")) = True, "", Result("DisclosureOfDirectorsAndRemunerationToDirectorsExplanatory")) <> "" Then
                    WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DisclosureOfDirectorsAndRemunerationToDirectorsExplanatoryTextBlock", IIf(IsDBNull(Result("DisclosureOfDirectorsAndRemunerationToDirectorsExplanatory")) = True, "", Result("DisclosureOfDirectorsAndRemunerationToDirectorsExplanatory")), "", "")
                End If
            End If
            ' The reader must be closed before the connection serves another command, such as the
            ' one later in this method. SQL Server refuses a second command while a reader is open
            ' on the connection unless multiple active result sets are enabled.
            Result.Close()
            'Write Notes - Directors Remuneration and other Information-Details of Director
            WriteScheduleDetailsWithoutMember("NotesDirectorsRemunerationAndOtherInformation-DetailsOfDirector", _
                "DirectorsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfDirectorsAndRemunerationToDirectorsTable", strFY, -1, "")
            If chkFirstYearOfFiling.Checked = False Then
                WriteScheduleDetailsWithoutMember("NotesDirectorsRemunerationAndOtherInformation-DetailsOfDirector", _
                "DirectorsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfDirectorsAndRemunerationToDirectorsTable", strPreviousYear, -1, "")
            End If

        End If

        'Accounting Policies Changes Statement 
        If dt.Select("ScheduleName='DisclosureOfAccountingPoliciesChangesInAccountingPoliciesAndEstimates'").Length > 0 Then
            ' Every optional note uses this check. dt.Select filters the applicability rows by
            ' ScheduleName, and the Applicability of the first match decides. Only the texts
            ' "Profit and Loss" or "Both" write the note; any other value, or no matching row,
            ' skips the note together with its detail tables. A DBNull Applicability cannot
            ' convert to String and sends control to the error handler.
            strTempStmtName = dt.Select("ScheduleName='DisclosureOfAccountingPoliciesChangesInAccountingPoliciesAndEstimates'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [200800] Notes - Disclosure of accounting policies, changes in accounting policies and estimates"
                WriteSchedule("NotesChangesInAccountingPolicies", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Event Occuring After Balance Sheet Date Statement 
        If dt.Select("ScheduleName='EventsOccurringAfterBalanceSheetDate'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='EventsOccurringAfterBalanceSheetDate'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [200900] Notes - Events occurring after balance sheet date"
                WriteSchedule("NotesEventsOccuringAfterBalanceSheetDate", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Employee Benifit Statement 
        If dt.Select("ScheduleName='EmployeeBenefits'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='EmployeeBenefits'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201200] Notes - Employee benefits"
                ' The defined benefit plans table sits inside this branch, so it is omitted
                ' whenever employee benefits are not applicable to profit and loss.
                WriteSchedule("NotesEmployeeBenefits", XWriter, lngCnt, strDecimalValue)

                WriteScheduleDetailsWithOneAxisAndMembers("NotesOfDefinedBenefitPlansFY12", _
                               "DefinedBenefitPlansAxis", XWriter, lngCnt, strDecimalValue, _
                                "DisclosureOfDefinedBenefitPlansTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("NotesOfDefinedBenefitPlansFY12", _
                              "DefinedBenefitPlansAxis", XWriter, lngCnt, strDecimalValue, _
                              "DisclosureOfDefinedBenefitPlansTable", strPreviousYear, 0, "", False)
                End If

            End If
        End If

        'Segment Reporting Statement 
        If dt.Select("ScheduleName='Segments'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='Segments'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201300] Notes - Segments"
                ' Segments writes the note plus four detail tables. The primary and secondary
                ' segment tables use the member-based writer, and the two geographical tables use
                ' the writer without members. Each is written for the current year and, unless it
                ' is a first-year filing, the previous year.
                WriteSchedule("NotesSegmentReporting", XWriter, lngCnt, strDecimalValue)

                'Details Of Primary Reportable Segment
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfPrimaryReportableSegmentsFY12", _
                               "EnterprisesPrimaryReportableSegmentsAxis", XWriter, lngCnt, strDecimalValue, _
                                "DisclosureOfPrimaryReportableSegmentsTable", strFY, 0, "NatureOfPrimaryReportableSegment", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfPrimaryReportableSegmentsFY12", _
                              "EnterprisesPrimaryReportableSegmentsAxis", XWriter, lngCnt, strDecimalValue, _
                               "DisclosureOfPrimaryReportableSegmentsTable", strPreviousYear, 0, "NatureOfPrimaryReportableSegment", False)
                End If

                'Details Of Secondary Reportable Segment
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfSecondaryReportableSegmentsFY12", _
                               "EnterprisesSecondaryReportableSegmentsAxis", XWriter, lngCnt, strDecimalValue, _
                                "DisclosureOfSecondaryReportableSegmentsTable", strFY, 0, "NatureOfSecondaryReportableSegment", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfSecondaryReportableSegmentsFY12", _
                              "EnterprisesSecondaryReportableSegmentsAxis", XWriter, lngCnt, strDecimalValue, _
                               "DisclosureOfSecondaryReportableSegmentsTable", strPreviousYear, 0, "NatureOfSecondaryReportableSegment", False)
                End If

                'Details Of Revenue From Customers Based on Customers Location
                WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOFRevenueFromCustomersBasedOnCustomerLocationFY12", _
                             "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis", XWriter, lngCnt, strDecimalValue, _
                              "AdditionalGeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOFRevenueFromCustomersBasedOnCustomerLocationFY12", _
                                  "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis", XWriter, lngCnt, strDecimalValue, _
                                   "AdditionalGeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationTable", strPreviousYear, -1, "")
                End If

                'Details of Assets Based on Location of Assets
                WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOfOnAssetsBasedOnLocationOfAssetsFY12", _
                                            "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis", XWriter, lngCnt, strDecimalValue, _
                                             "AdditionalGeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOfOnAssetsBasedOnLocationOfAssetsFY12", _
                                                          "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis", XWriter, lngCnt, strDecimalValue, _
                                                           "AdditionalGeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsTable", strPreviousYear, -1, "")
                End If


            End If
        End If

        'Leases Statement  
        If dt.Select("ScheduleName='Leases'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='Leases'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201400] Notes - Leases"
                ' All four lease tables share MaturityAxis and differ in schedule, table and last
                ' text argument. The lessee finance and lessor finance tables pass an empty string
                ' for that last argument.
                WriteSchedule("NotesLeases", XWriter, lngCnt, strDecimalValue)

                'Details Of Finance Lease by Lessee
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLesseeFY12", _
                               "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                                "DisclosureOfMinimumFinanceLeasePaymentsAndPresentValueByLesseeTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLesseeFY12", _
                              "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                               "DisclosureOfMinimumFinanceLeasePaymentsAndPresentValueByLesseeTable", strPreviousYear, 0, "", False)
                End If

                'Details Of Operating Lease By Lessee
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfOperatingLeaseByLesseeFY12", _
                               "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                                "DisclosureOfMinimumOperatingLeasePaymentsByLesseeTable", strFY, 0, _
                                 "MinimumOperatingLeasePaymentsPayable", False)

                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfOperatingLeaseByLesseeFY12", _
                              "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                               "DisclosureOfMinimumOperatingLeasePaymentsByLesseeTable", strPreviousYear, 0, _
                                 "MinimumOperatingLeasePaymentsPayable", False)
                End If

                'Details Of Finance Lease By Lessor
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLessorFY12", _
                               "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                                "DisclosureOfGrossInvestmentInLeaseAndPresentValueOfMinimumLeasePaymentsReceivableInFinanceLeaseByLessorTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLessorFY12", _
                              "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                               "DisclosureOfGrossInvestmentInLeaseAndPresentValueOfMinimumLeasePaymentsReceivableInFinanceLeaseByLessorTable", strPreviousYear, 0, "", False)
                End If

                'Details Of Future Minimum Lease Payments Receivable Under Non Cancellable Operating Leases By Lessor
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessFY12", _
                               "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                                "DisclosureOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessorTable", strFY, 0, _
                                 "MinimumOperatingLeasePaymentsReceivable", False)

                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessFY12", _
                              "MaturityAxis", XWriter, lngCnt, strDecimalValue, _
                               "DisclosureOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessorTable", strPreviousYear, 0, _
                                 "MinimumOperatingLeasePaymentsReceivable", False)
                End If

            End If
        End If

        'Impairment of Assets Statement 
        If dt.Select("ScheduleName='Impairment'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='Impairment'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201500] Notes - Impairment"
                ' Impairment adds two member-based tables, one by class of assets and one by
                ' primary reportable segment, each with the usual previous-year repeat.
                WriteSchedule("NotesImpairmentAssets", XWriter, lngCnt, strDecimalValue)

                'Details Of Impairment Loss And Reversal of Impairment Loss
                WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentLossAndReversalOfImpairmentLossFY12", _
               "ClassesOfAssetsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfImpairmentLossAndReversalOfImpairmentLossTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentLossAndReversalOfImpairmentLossFY12", _
               "ClassesOfAssetsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfImpairmentLossAndReversalOfImpairmentLossTable", strPreviousYear, 0, "", False)
                End If

                'Details Of Impairment Of Assets In Primary Segment Disclosure Format 
                WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatFY12", _
                              "PrimaryReportableSegmentsAxis", XWriter, lngCnt, strDecimalValue, _
                            "DisclosureOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatFY12", _
                           "PrimaryReportableSegmentsAxis", XWriter, lngCnt, strDecimalValue, _
                         "DisclosureOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatTable", strPreviousYear, 0, "", False)
                End If

            End If
        End If

        'Government Grants Statement 
        If dt.Select("ScheduleName='GovernmentGrants'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='GovernmentGrants'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201700] Notes - Government grants"
                ' Government grants, borrowing cost and income taxes each write a single schedule
                ' with no detail table.
                WriteSchedule("NotesGovernmentGrantAndSubsidies", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Borrowing Cost Statement 
        If dt.Select("ScheduleName='BorrowingCost'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='BorrowingCost'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201800] Notes - Borrowing cost"
                WriteSchedule("NotesBorrowingCostFY12", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Income Taxes Statement 
        If dt.Select("ScheduleName='IncomeTaxes'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='IncomeTaxes'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201900] Notes - Income taxes"
                WriteSchedule("NotesProvisionsAndContingencies", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Discontinuing Operations Statement 
        If dt.Select("ScheduleName='DiscontinuingOperations'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='DiscontinuingOperations'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [202000] Notes - Discontinuing operations"
                ' Discontinuing operations adds one table written with the member-less writer, for
                ' the current year and, unless it is a first-year filing, the previous year.
                WriteSchedule("NotesDiscontinuingOperations", XWriter, lngCnt, strDecimalValue)

                'Details of Discontinued Operations Table
                WriteScheduleDetailsWithoutMember("NotesDODiscloserFY12", _
                "DisclosureOfDiscontinuedOperationsAxis", XWriter, lngCnt, strDecimalValue, _
                 "DisclosureOfDiscontinuedOperationsTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("NotesDODiscloserFY12", _
                    "DisclosureOfDiscontinuedOperationsAxis", XWriter, lngCnt, strDecimalValue, _
                     "DisclosureOfDiscontinuedOperationsTable", strPreviousYear, -1, "")
                End If

            End If
        End If

        'Provisions, Contingent Liabilities and Contigent Assets Statement 
        If dt.Select("ScheduleName='OtherProvisionsContingentLiabilitiesAndContingentAssets'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='OtherProvisionsContingentLiabilitiesAndContingentAssets'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [202100] Notes - Other provisions, contingent liabilities and contingent assets"
                ' Provisions writes its note and then two member-based tables: other provisions
                ' first, then contingent liabilities.
                WriteSchedule("NotesOtherProvisionsContingentLiabilitiesandContingentAssetsFY12", XWriter, lngCnt, strDecimalValue)
                'Details of Other Provisions Table
                WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionDiscloserFY12", _
                "ClassesOfOtherProvisionsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfOtherProvisionsTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionDiscloserFY12", _
                "ClassesOfOtherProvisionsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfOtherProvisionsTable", strPreviousYear, 0, "", False)
                End If
                'Details of Contingent Liabilities Table
                WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionContingentLiabilitiesFY12", _
                "ClassesOfContingentLiabilitiesAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfContingentLiabilitiesTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionContingentLiabilitiesFY12", _
                "ClassesOfContingentLiabilitiesAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfContingentLiabilitiesTable", strPreviousYear, 0, "", False)
                End If

            End If
        End If

        'Amalgamation Statement 
        If intNatureOfReport = 0 Then
            ' Amalgamation is considered only when intNatureOfReport is 0. Its detail table is
            ' written for strFY alone, even when previous-year data is being filed elsewhere.
            If dt.Select("ScheduleName='Amalgamation'").Length > 0 Then
                strTempStmtName = dt.Select("ScheduleName='Amalgamation'")(0)("Applicability")
                If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                    lblStatus.Text = "Please wait checking and writing [202300] Notes - Amalgamation"
                    WriteSchedule("NotesAmalgamationFY12", XWriter, lngCnt, strDecimalValue)
                    'Details of Amalgamation Table
                    WriteScheduleDetailsWithoutMember("NotesAmalgamationDiscloserFY12", _
                    "AmalgamationsAxis", XWriter, lngCnt, strDecimalValue, _
                     "DisclosureOfAmalgamationsTable", strFY, -1, "")
                End If
            End If
        End If


        'Cash Flow Statement Statement 
        If dt.Select("ScheduleName='CashFlowStatements'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='CashFlowStatements'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [202700] Notes - Cash flow statements"
                ' Cash flow, construction contracts, earnings per share, real estate and financial
                ' instruments each write only their schedule.
                WriteSchedule("NotesCashFlowStatementAndBalance", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Construction Contracts Statement 
        If dt.Select("ScheduleName='ConstructionContracts'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='ConstructionContracts'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300200] Notes - Construction contracts"
                WriteSchedule("NotesConstructionContractsFY12", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Earnings Per Share Statement 
        If dt.Select("ScheduleName='EarningsPerShare'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='EarningsPerShare'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300300] Notes - Earnings per share"
                WriteSchedule("NotesEarningPerShare", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Employee Share based Payments Statement 
        If dt.Select("ScheduleName='EmployeeSharebasedPayments'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='EmployeeSharebasedPayments'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300400] Notes - Employee share-based payments"
                ' Share-based payments write the note and three tables: terms and conditions and
                ' the remaining-contractual-life table without members, and the exercise-price
                ' table with members.
                WriteSchedule("NotesEmployeeSharebasedPaymentsFY12", XWriter, lngCnt, strDecimalValue)

                WriteScheduleDetailsWithoutMember("DisclosureOfTermsAndConditionsFY12", _
                "TypesOfEmployeeSharebasedPaymentArrangementsAxis", XWriter, lngCnt, strDecimalValue, _
                 "DisclosureOfTermsAndConditionsOfEmployeeSharebasedPaymentArrangementTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("DisclosureOfTermsAndConditionsFY12", _
                    "TypesOfEmployeeSharebasedPaymentArrangementsAxis", XWriter, lngCnt, strDecimalValue, _
                     "DisclosureOfTermsAndConditionsOfEmployeeSharebasedPaymentArrangementTable", strPreviousYear, -1, "")
                End If

                'Details Of Number And Weighted Average Exercise Prices Of Stock Options 
                WriteScheduleDetailsWithOneAxisAndMembers("DisclosureOfNumberAndWeightedAverageExerciseFY12", _
               "GroupsOfStockOptionsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfNumberAndWeightedAverageExercisePricesOfStockOptionsTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("DisclosureOfNumberAndWeightedAverageExerciseFY12", _
               "GroupsOfStockOptionsAxis", XWriter, lngCnt, strDecimalValue, _
                "DisclosureOfNumberAndWeightedAverageExercisePricesOfStockOptionsTable", strPreviousYear, 0, "", False)
                End If

                'Details Of Number And Weighted Average Remaining Contractual Life Of Outstanding Stock Options 
                WriteScheduleDetailsWithoutMember("DisclosureOfNumberAndWeightedAverageRemainingContractualLifeFY12", _
                "RangesOfExercisePricesForOutstandingStockOptionsAxis", XWriter, lngCnt, strDecimalValue, _
                 "DisclosureOfNumberAndWeightedAverageRemainingContractualLifeOfOutstandingStockOptionsTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("DisclosureOfNumberAndWeightedAverageRemainingContractualLifeFY12", _
                    "RangesOfExercisePricesForOutstandingStockOptionsAxis", XWriter, lngCnt, strDecimalValue, _
                     "DisclosureOfNumberAndWeightedAverageRemainingContractualLifeOfOutstandingStockOptionsTable", strPreviousYear, -1, "")
                End If

            End If
        End If

        'Disclosure Pertaining To Real Estate Enterprises Statement 
        If dt.Select("ScheduleName='DisclosuresPertainingToRealEstateEnterprises'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='DisclosuresPertainingToRealEstateEnterprises'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300800] Notes - Disclosures pertaining to real estate enterprises"
                WriteSchedule("NotesDisclosurespertainingtorealestateFY12", XWriter, lngCnt, strDecimalValue)
            End If
        End If

        'Financial Instruments Statement 
        If dt.Select("ScheduleName='FinancialInstruments'").Length > 0 Then
            strTempStmtName = dt.Select("ScheduleName='FinancialInstruments'")(0)("Applicability")
            If strTempStmtName = "Profit and Loss" Or strTempStmtName = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300900] Notes - Financial instruments"
                WriteSchedule("NotesFinancialinstrumentsFY12", XWriter, lngCnt, strDecimalValue)

            End If
        End If

        'General Information about Financial Statement 
        lblStatus.Text = "Please wait checking and writing General information about financial statements"
        ' General facts are read from the company form's current control values. Each is written
        ' only when its field is non-empty, so a blank field omits the fact rather than writing an
        ' empty one.
        If frmCompanyIndex.txtCompanyName.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "NameOfCompany", frmCompanyIndex.txtCompanyName.Text, "", "")
        End If
        If frmCompanyIndex.txtCorporateID.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "CorporateIdentityNumber", frmCompanyIndex.txtCorporateID.Text, "", "")
        End If
        If frmCompanyIndex.txtPAN.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "PermanentAccountNumberOfEntity", frmCompanyIndex.txtPAN.Text, "", "")
        End If
        ' The address is built by appending city, PIN and state, each after a comma and space,
        ' when filled. For example, address "A", city "B", a blank PIN and state "D" give "A, B,
        ' D". With the address blank and only the city "B", the result is ", B".
        Dim strAddress As String
        strAddress = frmCompanyIndex.txtAddress.Text

        If frmCompanyIndex.txtCity.Text <> "" Then
            strAddress = strAddress & ", " & frmCompanyIndex.txtCity.Text
        End If
        If frmCompanyIndex.txtPIN.Text <> "" Then
            strAddress = strAddress & ", " & frmCompanyIndex.txtPIN.Text
        End If
        If frmCompanyIndex.cboState.Text <> "" Then
            strAddress = strAddress & ", " & frmCompanyIndex.cboState.Text
        End If

        ' The combined text is non-empty whenever any of the four parts is filled, so the fact is
        ' skipped only when all four are blank.
        If strAddress <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "AddressOfRegisteredOfficeOfCompany", strAddress, "", "")
        End If
        If frmCompanyIndex.txtTypeOfIndustry.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "TypeOfIndustry", frmCompanyIndex.txtTypeOfIndustry.Text, "", "")
        End If
        If intNatureOfReport = 0 Then
            ' The board meeting date applies only when intNatureOfReport is 0, and text that
            ' IsDate rejects skips the fact.
            If IsDate(frmCompanyIndex.mskDateOfBoardMeeting.Text) = True Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DateOfBoardMeetingWhenFinalAccountsWereApproved", frmCompanyIndex.mskDateOfBoardMeeting.Text, "", "")
            End If
        End If
        If frmCompanyIndex.txtPeriodCovered.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "PeriodCoveredByFinancialStatements", frmCompanyIndex.txtPeriodCovered.Text, "", "")
        End If
        If IsDate(frmCompanyIndex.mskStartDate.Text) = True Then
            ' On a first-year filing only the current start date is passed. Otherwise the
            ' previous-year start date goes in as the extra argument, taken as typed without its
            ' own IsDate check.
            If chkFirstYearOfFiling.Checked = True Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DateOfStartOfReportingPeriod", frmCompanyIndex.mskStartDate.Text, "", "")
            Else
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DateOfStartOfReportingPeriod", frmCompanyIndex.mskStartDate.Text, frmCompanyIndex.mskStartDatePY.Text, "")
            End If
        End If
        If IsDate(frmCompanyIndex.mskEndDate.Text) = True Then
            ' The end date follows the same first-year rule as the start date.
            If chkFirstYearOfFiling.Checked = True Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DateOfEndOfReportingPeriod", frmCompanyIndex.mskEndDate.Text, "", "")
            Else
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DateOfEndOfReportingPeriod", frmCompanyIndex.mskEndDate.Text, frmCompanyIndex.mskEndDatePY.Text, "")
            End If
        End If
        If frmCompanyIndex.cboNatureOfReport.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "NatureOfReportStandaloneConsolidated", frmCompanyIndex.cboNatureOfReport.Text, "", "")
        End If

        ' ContentOfReport is the only general fact written with no condition, and its text is
        ' fixed to name this statement.
        WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "ContentOfReport", "Statement of Profit & Loss", "", "")
        If frmCompanyIndex.txtCurrency.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DescriptionOfPresentationCurrency", frmCompanyIndex.txtCurrency.Text, "", "")
        End If
        If frmCompanyIndex.cboLevelOfRounding.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "LevelOfRoundingUsedInFinancialStatements", frmCompanyIndex.cboLevelOfRounding.Text, "", "")
        End If
        If frmCompanyIndex.cboCashFlowStatement.Text <> "" Then
            WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "TypeOfCashFlowStatement", frmCompanyIndex.cboCashFlowStatement.Text, "", "")
        End If
        If intNatureOfReport = 0 Then
            ' The SRN and the register-closure dates are written only when intNatureOfReport is 0,
            ' and each date must pass IsDate.
            If frmCompanyIndex.txtSRN66.Text <> "" Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "SRNOfForm66", frmCompanyIndex.txtSRN66.Text, "", "")
            End If
            If IsDate(frmCompanyIndex.mskRegMemClosedFrom.Text) = True Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DateFromWhichRegisterOfMembersRemainedClosed", frmCompanyIndex.mskRegMemClosedFrom.Text, "", "")
            End If
            If IsDate(frmCompanyIndex.mskRegMemClosedTo.Text) = True Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DateTillWhichRegisterOfMembersRemainedClosed", frmCompanyIndex.mskRegMemClosedTo.Text, "", "")
            End If

        End If
        'Details of Product And Services Other info statement 
        lblStatus.Text = "Please wait checking and writing Details of Product And Services - Only In PL"
        ' The product summary comes from the first row matching company, year and report type.
        ' Each of its two fields becomes a fact only when it is neither null nor empty.
        StrSql = "Select * From  [Details of Product And Services - Other Info FY12]  Where FY = @FY" & " And CompanyID =" & intCompanyID.ToString & " And ReportType =" & intNatureOfReport.ToString
        objCmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        objCmd.Parameters.AddWithValue("@FY", strFY)
        ReadComp = objCmd.ExecuteReader
        If ReadComp.Read Then
            If IIf(IsDBNull(ReadComp("TotalNumberOfProduct")) = True, "", ReadComp("TotalNumberOfProduct")) <> "" Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "TotalNumberOfProductOrServiceCategory", IIf(IsDBNull(ReadComp("TotalNumberOfProduct")) = True, "", ReadComp("TotalNumberOfProduct")), "", "")
            End If
            If IIf(IsDBNull(ReadComp("DescriptionOfPrincipleProduct")) = True, "", ReadComp("DescriptionOfPrincipleProduct")) <> "" Then
                WriteTaxonomyElement(XWriter, lngCnt, strDecimalValue, "DescriptionOfPrincipalProductOrServicesCategory", IIf(IsDBNull(ReadComp("DescriptionOfPrincipleProduct")) = True, "", ReadComp("DescriptionOfPrincipleProduct")), "", "")
            End If
        End If
        ' Closed before the next writer runs, for the same connection reason as the earlier
        ' reader.
        ReadComp.Close()
        ' The principal products table is written for the current year only.
        WriteScheduleDetailsWithoutMember("Details of Product And ServicesFY12", "TypesOfPrincipalProductOrServicesAxis", XWriter, lngCnt, strDecimalValue, _
                                 "DisclosureOfPrincipalProductOrServicesTable", strFY, -1, "")

        ' Footnotes are handled after every fact has been written and while the root element is
        ' still open.
        CollectAndWriteFootNotes(XWriter, False, True)
        ' Closes the root element. WriteEndDocument then ends the document, and Flush and Close
        ' push any buffered output to the file and release it.
        XWriter.WriteEndElement()
        XWriter.WriteEndDocument()
        XWriter.Flush()
        XWriter.Close()
        lblStatus.Text = "File Writing Completed"
        MsgBox("XBRL Instance Document for Profit and Loss Created Successfully", MsgBoxStyle.Information)
        ' Keeps the success path from running on into the handler below.
        Exit Sub
ErrHandler:
        ' XWriter is still Nothing if the failure came before the save path was chosen, so there
        ' is no file to close.
        If XWriter IsNot Nothing Then XWriter.Close()
        Errors.LogError(Err.Description, "btnGeneratePLAccount_Click")
        ' Resume L1 clears the pending error and continues at the label just before End Sub, so
        ' the method ends after logging without rethrowing.
        Resume L1
L1:
    End Sub
End Class
