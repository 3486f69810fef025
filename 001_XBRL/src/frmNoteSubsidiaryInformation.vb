' Edits the subsidiary disclosures of the company in intCompanyID for the year in strFY. The
' screen has a wide grid with one row per subsidiary, plus a rich-text disclosure, a yes/no combo
' and an exemption text, and a pop-up panel that lists the guarantees for one subsidiary row.
' LoadSubsidiaryInformation fills the screen from NoteSubsidiaryInformationFY12 and the single
' NotesSubsidiaryInformationOthers row. btnSave_Click replaces both sets inside one transaction.
' Guarantees live in two tables whose RelatedID is the subsidiary's grid row index, so every
' removal of a grid row goes through RemoveGurantees first to renumber them. The panel's caption
' text decides which guarantee table the panel loads, saves and deletes.
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
''' <summary>
''' Every load, save and delete is keyed by intCompanyID and strFY, and new rows are stamped with
''' intNatureOfReport. All queries go through the shared connection cnTpXBRL and the shared string
''' StrSql, so each method rebuilds StrSql before use and reopens cnTpXBRL when it is closed or
''' broken.
''' </summary>
Public Class frmNoteSubsidiaryInformation
    ''' <summary>
    ''' Becomes True after an edit in sprSubsidiary or a row removal through the context menu. It
    ''' goes back to False only after both tables commit in btnSave_Click. Changes to the rich text,
    ''' the combo or the exemption text do not set it, so on their own they bring no save prompt on
    ''' closing.
    ''' </summary>
    Dim blnDataChange As Boolean

    Public Sub New()
        InitializeComponent()
        ' Setting MdiParent here makes each new instance open inside frmMainForm, whose pnlMain
        ' the Load handler makes visible.
        Me.MdiParent = frmMainForm
    End Sub

    ''' <summary>
    ''' When the user moves forward past the last cell, e.AdvanceNext is True and one empty row is
    ''' appended at index RowCount, so the grid grows to take the next subsidiary. A backward move
    ''' at the first cell adds nothing.
    ''' </summary>
    Private Sub sprSubsidiary_Advance(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprSubsidiary.Advance
        If e.AdvanceNext = True Then
            sprSubsidiary_Sheet1.AddRows(sprSubsidiary_Sheet1.RowCount, 1)
        End If
    End Sub

    Private Sub cboSubsidary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSubsidary.SelectedIndexChanged
        ' Only item 0 makes the subsidiary grid editable, and every other index disables it. Load
        ' sets index 1 first, so the grid starts disabled until the stored choice or the user
        ' selects item 0.
        If cboSubsidary.SelectedIndex = 0 Then
            sprSubsidiary.Enabled = True
        Else
            sprSubsidiary.Enabled = False
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' From here on, any runtime error jumps to L1, which rolls back an open transaction, logs
        ' the error and leaves through L0 without the success message.
        On Error GoTo L1

        Dim dsBSDetail As New DataSet
        Dim drBSDetail, drNotesSubsidiaryInformationOthers As DataRow
        Dim daBSDetail, daNotesSubsidiaryInformationOthers As SqlDataAdapter
        Dim dtBSDetail As New DataTable

        ' cnTpXBRL is shared, so it is rebuilt from strRegConnectionString and opened only when it
        ' is closed or broken; a connection that is already open is reused as it is.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        Dim lngRows As Integer

        ' Rows without a name are not stored, and the reload moves the later subsidiaries up into
        ' their place. Such rows above the last named row are removed here with their guarantees,
        ' so each guarantee keeps the row index its subsidiary is saved and reloaded at.
        Dim blnNamedBelow As Boolean = False
        ' The scan runs from the bottom, so removing a row never shifts a row still to be visited.
        ' Example: rows A, empty, B. Row 2 (B) sets blnNamedBelow. Row 1 is empty with a name
        ' below it, so RemoveGurantees(1) deletes row 1's guarantees and moves B's from 2 to 1,
        ' and then grid row 1 is removed. Row 0 (A) stays. Empty rows after the last named row are
        ' left in place and skipped by the save loop.
        For lngRows = sprSubsidiary_Sheet1.NonEmptyRowCount - 1 To 0 Step -1
            If sprSubsidiary_Sheet1.Cells(lngRows, 0).Text <> "" Then
                blnNamedBelow = True
            ElseIf blnNamedBelow = True Then
                ' RemoveGurantees must run before the grid row goes, while lngRows still names the
                ' row being dropped. Its deletes and renumbers run before BEGIN TRANSACTION, so
                ' the rollback in L1 does not undo them.
                RemoveGurantees(lngRows)
                sprSubsidiary_Sheet1.Rows(lngRows).Remove()
            End If
        Next

        ' Save replaces the whole set for this company and year. The delete runs first, so the
        ' following select returns an empty table and Update sends only inserts. Errors jump to
        ' L1, which logs and leaves; the deletes and inserts of both tables run in one
        ' transaction that L1 rolls back.
        Dim blnInTransaction As Boolean = False
        ' The transaction is opened by sending T-SQL on cnTpXBRL rather than through a
        ' SqlTransaction object. Every later command and adapter on the same connection therefore
        ' joins it without a Transaction property, and COMMIT or ROLLBACK must go over this same
        ' connection.
        Dim cmdTransaction As SqlCommand = New SqlCommand("BEGIN TRANSACTION", cnTpXBRL)
        cmdTransaction.ExecuteNonQuery()
        ' Set only after BEGIN has run, so an error that stops BEGIN itself sends no ROLLBACK from
        ' L1.
        blnInTransaction = True
        ' The filter covers only company and year, so stored rows of any ReportType for this
        ' company and year are removed. The inserts below stamp them again with the current
        ' intNatureOfReport.
        StrSql = "Delete From [NoteSubsidiaryInformationFY12] Where CompanyID = @CompanyID And FY = @FY"

        Dim cmdDeleteTPXBRL_Txn As SqlCommand = New SqlCommand(StrSql, cnTpXBRL)
        cmdDeleteTPXBRL_Txn.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmdDeleteTPXBRL_Txn.Parameters.AddWithValue("@FY", strFY)
        cmdDeleteTPXBRL_Txn.ExecuteNonQuery()
        cmdDeleteTPXBRL_Txn = Nothing

        StrSql = "Select * From [NoteSubsidiaryInformationFY12] Where CompanyID = @CompanyID And FY = @FY"
        daBSDetail = New SqlDataAdapter(StrSql, cnTpXBRL)
        daBSDetail.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        daBSDetail.SelectCommand.Parameters.AddWithValue("@FY", strFY)
        ' The delete has just run in the same transaction, so Fill returns no rows. The call is
        ' still needed: NewRow uses the table's column schema, and the command builder derives its
        ' INSERT from this select.
        daBSDetail.Fill(dsBSDetail, "SubsidiaryInformation")
        dtBSDetail = dsBSDetail.Tables("SubsidiaryInformation")

        ' A named grid row becomes a stored row, and an unnamed one is skipped. After the pruning
        ' above, no unnamed row sits above a named one, so a subsidiary's place among the stored
        ' rows equals its grid row index, which is what RelatedID points to.
        For lngRows = 0 To sprSubsidiary_Sheet1.NonEmptyRowCount - 1
            If sprSubsidiary_Sheet1.Cells(lngRows, 0).Text <> "" Then
                drBSDetail = dtBSDetail.NewRow
                ' Every row carries the key columns. YearDetail takes the same value as FY, and
                ' ReportType takes the current intNatureOfReport.
                drBSDetail("CompanyID") = intCompanyID
                drBSDetail("FY") = strFY
                drBSDetail("YearDetail") = strFY
                drBSDetail("ReportType") = intNatureOfReport

                ' Grid columns 0 to 31 and 34 to 44 map one to one onto table columns. Columns 32
                ' and 33 hold the buttons that open the guarantee panel, so they have no table
                ' column here; their data lives in the two guarantee tables. Each value is
                ' assigned as cell text. For a table column that is not a string, the DataRow
                ' converts the text on assignment, and text it cannot convert raises an error that
                ' goes to L1.
                drBSDetail("NameOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 0).Text
                drBSDetail("CountryOfIncorporationOrResidenceOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 1).Text
                drBSDetail("CINOfSubsidiaryCompany") = sprSubsidiary_Sheet1.Cells(lngRows, 2).Text
                drBSDetail("PANOfSubsidiaryCompany") = sprSubsidiary_Sheet1.Cells(lngRows, 3).Text
                drBSDetail("SectionUnderWhichCompanyBecameSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 4).Text
                drBSDetail("WhetherSubsidiaryHasFiledBalanceSheet") = sprSubsidiary_Sheet1.Cells(lngRows, 5).Text
                drBSDetail("SRNOfFilingOfBalanceSheetBySubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 6).Text
                drBSDetail("ReasonIfNoFilingHasBeenMadeBySubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 7).Text
                drBSDetail("WhetherFinancialYearOfSubsidiaryCoincidesWithFinancialYearOfHoldingCompany") = sprSubsidiary_Sheet1.Cells(lngRows, 8).Text
                drBSDetail("StartDateOfAccountingPeriodOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 9).Text
                drBSDetail("EndDateOfAccountingPeriodOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 10).Text
                drBSDetail("DateOfBecomingSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 11).Text
                drBSDetail("DateOfCeasingToBeSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 12).Text
                drBSDetail("NumberOfSharesHeldOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 13).Text
                drBSDetail("FaceValueOfSharesOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 14).Text
                drBSDetail("PaidUpValueOfSharesHeldOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 15).Text
                drBSDetail("PercentageOfShareholdingInSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 16).Text
                drBSDetail("ProportionOfVotingPowerInSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 17).Text
                drBSDetail("ReportingCurrencyOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 18).Text
                drBSDetail("ExchangeRateAsApplicableForSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 19).Text
                drBSDetail("EquityShareCapitalOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 20).Text
                drBSDetail("PreferenceShareCapitalOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 21).Text
                drBSDetail("ShareCapitalOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 22).Text
                drBSDetail("ReservesAndSurplusOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 23).Text
                drBSDetail("TotalAssetsOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 24).Text
                drBSDetail("TotalLiabilitiesOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 25).Text
                drBSDetail("InvestmentOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 26).Text
                drBSDetail("TotalIncomeOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 27).Text
                drBSDetail("ProfitBeforeTaxOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 28).Text
                drBSDetail("ProvisionForTaxOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 29).Text
                drBSDetail("ProfitAfterTaxOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 30).Text
                drBSDetail("ProposedDividendOfSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 31).Text
                'detailsofguaranteegiveforloansborrowedbysubsidiary
                'detailsofguaranteebysubsidiaryforloinsborrowedbycompany
                drBSDetail("AggregateAmountOfProfitLossOfSubsidiaryForPreviousYearsSinceItBecameSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 34).Text
                drBSDetail("DetailsOfAggregateAmountNotIncludedByParentCompany") = sprSubsidiary_Sheet1.Cells(lngRows, 35).Text
                drBSDetail("AggregateAmountOfSubsidiaryNotAccountedForCurrentYear") = sprSubsidiary_Sheet1.Cells(lngRows, 36).Text
                drBSDetail("AggregateAmountOfSubsidiaryNotAccountedForPreviousYearsSinceItBecameSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 37).Text
                drBSDetail("DetailsOfAggregateAmountsDealtByParentCompany") = sprSubsidiary_Sheet1.Cells(lngRows, 38).Text
                drBSDetail("AggregateAmountOfSubsidiaryAccountedForPeriod") = sprSubsidiary_Sheet1.Cells(lngRows, 39).Text
                drBSDetail("AggregateAmountOfSubsidiaryAccountedForPreviousYearsSinceItBecameSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 40).Text
                drBSDetail("DetailsOfAssetsLiabilitiesOfSubsidiaryIncludedInConsolidatedStatements") = sprSubsidiary_Sheet1.Cells(lngRows, 41).Text
                drBSDetail("DetailsOfParticipatingInterestsThroughSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 42).Text
                drBSDetail("NatureOfRelationshipWithSubsidiaryWhereParentHasDirectlyOrIndirectlyLessThanHalfOfVotingPower") = sprSubsidiary_Sheet1.Cells(lngRows, 43).Text
                drBSDetail("DetailsOfJointlyControlledAssetsWithSubsidiary") = sprSubsidiary_Sheet1.Cells(lngRows, 44).Text
                ' The row is added in the Added state, so Update sends it as an INSERT.
                dtBSDetail.Rows.Add(drBSDetail)
            End If
        Next

        Dim cbSubsidiary As SqlCommandBuilder
        cbSubsidiary = New SqlCommandBuilder
        ' The builder bound to daBSDetail generates the INSERT from the select text and the table
        ' schema. Update then sends one INSERT per Added row, on cnTpXBRL inside the open
        ' transaction.
        cbSubsidiary = New SqlCommandBuilder(daBSDetail)
        daBSDetail.Update(dtBSDetail)

        ''''''Notes-Subsidiary Information-Others
        StrSql = "Delete From [NotesSubsidiaryInformationOthers] Where CompanyID = @CompanyID And FY = @FY"

        ' The second table follows the same replace pattern: delete the company-year row, fill an
        ' empty schema, add one fresh row, then update.
        Dim cmdDeleteTPXBRL_Txn1 As SqlCommand = New SqlCommand(StrSql, cnTpXBRL)
        cmdDeleteTPXBRL_Txn1.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmdDeleteTPXBRL_Txn1.Parameters.AddWithValue("@FY", strFY)
        cmdDeleteTPXBRL_Txn1.ExecuteNonQuery()
        cmdDeleteTPXBRL_Txn1 = Nothing

        Dim dsNotesSubsidiaryInformationOthers As New DataSet
        Dim dtNotesSubsidiaryInformationOthers As New DataTable

        StrSql = "Select * From [NotesSubsidiaryInformationOthers] Where CompanyID = @CompanyID And FY = @FY"
        daNotesSubsidiaryInformationOthers = New SqlDataAdapter(StrSql, cnTpXBRL)
        daNotesSubsidiaryInformationOthers.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        daNotesSubsidiaryInformationOthers.SelectCommand.Parameters.AddWithValue("@FY", strFY)
        daNotesSubsidiaryInformationOthers.Fill(dsNotesSubsidiaryInformationOthers, "NotesSubsidiaryInformationOthers")
        dtNotesSubsidiaryInformationOthers = dsNotesSubsidiaryInformationOthers.Tables("NotesSubsidiaryInformationOthers")

        ' Each save inserts exactly one Others row, holding the three form-level values.
        drNotesSubsidiaryInformationOthers = dtNotesSubsidiaryInformationOthers.NewRow
        drNotesSubsidiaryInformationOthers("CompanyID") = intCompanyID
        drNotesSubsidiaryInformationOthers("FY") = strFY
        drNotesSubsidiaryInformationOthers("ReportType") = intNatureOfReport

        ' The disclosure is stored as RTF markup, not plain text, so its formatting survives.
        ' LoadSubsidiaryInformation and btnViewDisclosure_Click put it back through the Rtf
        ' property.
        drNotesSubsidiaryInformationOthers("DisclosureOfSubsidiary") = RtxtDiscloser.Rtf
        ' The combo choice is stored as its display text, and the load restores it by setting
        ' Text. The stored value must therefore match an item's text to select that item again.
        drNotesSubsidiaryInformationOthers("CompanySubsidary") = cboSubsidary.Text
        drNotesSubsidiaryInformationOthers("DetailsOfExemption") = txtDetailsOfExemption.Text

        dtNotesSubsidiaryInformationOthers.Rows.Add(drNotesSubsidiaryInformationOthers)

        Dim cbNotesSubsidiaryInformationOthers As SqlCommandBuilder
        cbNotesSubsidiaryInformationOthers = New SqlCommandBuilder
        cbNotesSubsidiaryInformationOthers = New SqlCommandBuilder(daNotesSubsidiaryInformationOthers)
        daNotesSubsidiaryInformationOthers.Update(dtNotesSubsidiaryInformationOthers)
        ' The commit comes after the updates of both tables, so the subsidiary rows and the Others
        ' row are saved together, or rolled back together on an error.
        cmdTransaction.CommandText = "COMMIT TRANSACTION"
        cmdTransaction.ExecuteNonQuery()
        blnInTransaction = False

        ' The change flag is cleared only on this success path. After an error it keeps its value,
        ' so closing the form still offers to save.
        blnDataChange = False
        MsgBox("Saved Successfully")

' L0 is the single exit, reached after success and through Resume L0 from the handler.
L0:
        Exit Sub
L1:
        ' The rollback is sent only when BEGIN has run and the connection is still open. An error
        ' raised by the ROLLBACK itself is not caught by this active handler and passes to the
        ' caller.
        If blnInTransaction = True And cnTpXBRL.State = ConnectionState.Open Then
            blnInTransaction = False
            cmdTransaction.CommandText = "ROLLBACK TRANSACTION"
            cmdTransaction.ExecuteNonQuery()
        End If
        LogError(Err.Description, "frmSubsidiaryInformation _ btnSave")
        Resume L0
    End Sub
    ''' <summary>
    ''' Fills the subsidiary grid and the form-level controls from the rows stored for intCompanyID
    ''' and strFY. The Load handler calls it once, before its read-only check. When nothing is
    ''' stored, the grid and controls keep their defaults.
    ''' </summary>
    Private Sub LoadSubsidiaryInformation()
        On Error GoTo L1
        Dim daSubsidiary As SqlDataAdapter
        Dim dsSubsidiary As New DataSet
        Dim dtSubsidiary As New DataTable

        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        Dim lngRows As Integer

        StrSql = "Select * From [NoteSubsidiaryInformationFY12] Where CompanyID = @CompanyID And FY = @FY"
        daSubsidiary = New SqlDataAdapter(StrSql, cnTpXBRL)
        daSubsidiary.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        daSubsidiary.SelectCommand.Parameters.AddWithValue("@FY", strFY)
        daSubsidiary.Fill(dsSubsidiary, "SubsidiaryInformation")
        dtSubsidiary = dsSubsidiary.Tables("SubsidiaryInformation")

        ' lblFillFrom is shown when either table holds data for this company and year.
        If dtSubsidiary.Rows.Count > 0 Then
            lblFillFrom.Visible = True
            ' Table row i goes to grid row i, and RelatedID in the guarantee tables refers to this
            ' grid row index.
            For lngRows = 0 To dtSubsidiary.Rows.Count - 1
                ' The check keeps at least one empty row below the last filled one. Example: with
                ' RowCount 3 and three stored rows, at index 2 the test 2 >= 2 grows RowCount to
                ' 4, leaving row 3 free for new entry.
                If lngRows >= sprSubsidiary_Sheet1.RowCount - 1 Then
                    sprSubsidiary_Sheet1.RowCount = sprSubsidiary_Sheet1.RowCount + 1
                End If
                ' IIf evaluates both arguments, which does no harm here because reading a DBNull
                ' item does not fail. A DBNull becomes an empty string, and any other value is
                ' shown as its text.
                sprSubsidiary_Sheet1.Cells(lngRows, 0).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("NameOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("NameOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 1).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("CountryOfIncorporationOrResidenceOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("CountryOfIncorporationOrResidenceOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 2).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("CINOfSubsidiaryCompany")) = True, "", dtSubsidiary.Rows(lngRows).Item("CINOfSubsidiaryCompany"))
                sprSubsidiary_Sheet1.Cells(lngRows, 3).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("PANOfSubsidiaryCompany")) = True, "", dtSubsidiary.Rows(lngRows).Item("PANOfSubsidiaryCompany"))
                sprSubsidiary_Sheet1.Cells(lngRows, 4).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("SectionUnderWhichCompanyBecameSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("SectionUnderWhichCompanyBecameSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 5).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("WhetherSubsidiaryHasFiledBalanceSheet")) = True, "", dtSubsidiary.Rows(lngRows).Item("WhetherSubsidiaryHasFiledBalanceSheet"))
                sprSubsidiary_Sheet1.Cells(lngRows, 6).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("SRNOfFilingOfBalanceSheetBySubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("SRNOfFilingOfBalanceSheetBySubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 7).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ReasonIfNoFilingHasBeenMadeBySubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ReasonIfNoFilingHasBeenMadeBySubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 8).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("WhetherFinancialYearOfSubsidiaryCoincidesWithFinancialYearOfHoldingCompany")) = True, "", dtSubsidiary.Rows(lngRows).Item("WhetherFinancialYearOfSubsidiaryCoincidesWithFinancialYearOfHoldingCompany"))
                sprSubsidiary_Sheet1.Cells(lngRows, 9).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("StartDateOfAccountingPeriodOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("StartDateOfAccountingPeriodOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 10).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("EndDateOfAccountingPeriodOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("EndDateOfAccountingPeriodOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 11).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("DateOfBecomingSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("DateOfBecomingSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 12).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("DateOfCeasingToBeSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("DateOfCeasingToBeSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 13).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("NumberOfSharesHeldOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("NumberOfSharesHeldOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 14).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("FaceValueOfSharesOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("FaceValueOfSharesOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 15).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("PaidUpValueOfSharesHeldOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("PaidUpValueOfSharesHeldOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 16).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("PercentageOfShareholdingInSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("PercentageOfShareholdingInSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 17).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ProportionOfVotingPowerInSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ProportionOfVotingPowerInSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 18).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ReportingCurrencyOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ReportingCurrencyOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 19).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ExchangeRateAsApplicableForSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ExchangeRateAsApplicableForSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 20).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("EquityShareCapitalOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("EquityShareCapitalOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 21).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("PreferenceShareCapitalOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("PreferenceShareCapitalOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 22).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ShareCapitalOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ShareCapitalOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 23).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ReservesAndSurplusOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ReservesAndSurplusOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 24).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("TotalAssetsOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("TotalAssetsOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 25).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("TotalLiabilitiesOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("TotalLiabilitiesOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 26).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("InvestmentOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("InvestmentOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 27).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("TotalIncomeOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("TotalIncomeOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 28).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ProfitBeforeTaxOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ProfitBeforeTaxOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 29).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ProvisionForTaxOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ProvisionForTaxOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 30).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ProfitAfterTaxOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ProfitAfterTaxOfSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 31).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("ProposedDividendOfSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("ProposedDividendOfSubsidiary"))
                'detailsofguaranteegiveforloansborrowedbysubsidiary
                'detailsofguaranteebysubsidiaryforloinsborrowedbycompany
                sprSubsidiary_Sheet1.Cells(lngRows, 34).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfProfitLossOfSubsidiaryForPreviousYearsSinceItBecameSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfProfitLossOfSubsidiaryForPreviousYearsSinceItBecameSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 35).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("DetailsOfAggregateAmountNotIncludedByParentCompany")) = True, "", dtSubsidiary.Rows(lngRows).Item("DetailsOfAggregateAmountNotIncludedByParentCompany"))
                sprSubsidiary_Sheet1.Cells(lngRows, 36).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryNotAccountedForCurrentYear")) = True, "", dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryNotAccountedForCurrentYear"))
                sprSubsidiary_Sheet1.Cells(lngRows, 37).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryNotAccountedForPreviousYearsSinceItBecameSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryNotAccountedForPreviousYearsSinceItBecameSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 38).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("DetailsOfAggregateAmountsDealtByParentCompany")) = True, "", dtSubsidiary.Rows(lngRows).Item("DetailsOfAggregateAmountsDealtByParentCompany"))
                sprSubsidiary_Sheet1.Cells(lngRows, 39).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryAccountedForPeriod")) = True, "", dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryAccountedForPeriod"))
                sprSubsidiary_Sheet1.Cells(lngRows, 40).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryAccountedForPreviousYearsSinceItBecameSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("AggregateAmountOfSubsidiaryAccountedForPreviousYearsSinceItBecameSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 41).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("DetailsOfAssetsLiabilitiesOfSubsidiaryIncludedInConsolidatedStatements")) = True, "", dtSubsidiary.Rows(lngRows).Item("DetailsOfAssetsLiabilitiesOfSubsidiaryIncludedInConsolidatedStatements"))
                sprSubsidiary_Sheet1.Cells(lngRows, 42).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("DetailsOfParticipatingInterestsThroughSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("DetailsOfParticipatingInterestsThroughSubsidiary"))
                sprSubsidiary_Sheet1.Cells(lngRows, 43).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("NatureOfRelationshipWithSubsidiaryWhereParentHasDirectlyOrIndirectlyLessThanHalfOfVotingPower")) = True, "", dtSubsidiary.Rows(lngRows).Item("NatureOfRelationshipWithSubsidiaryWhereParentHasDirectlyOrIndirectlyLessThanHalfOfVotingPower"))
                sprSubsidiary_Sheet1.Cells(lngRows, 44).Text = IIf(IsDBNull(dtSubsidiary.Rows(lngRows).Item("DetailsOfJointlyControlledAssetsWithSubsidiary")) = True, "", dtSubsidiary.Rows(lngRows).Item("DetailsOfJointlyControlledAssetsWithSubsidiary"))
            Next
        End If

        ' The Others table holds one row per company and year, and the DataReader reads only its
        ' first row.
        StrSql = "Select * From [NotesSubsidiaryInformationOthers] Where CompanyID = @CompanyID And FY = @FY"
        Dim cmdRetriveTPXBRL_Txn As SqlCommand
        Dim drTPXBRL_Txn As SqlDataReader

        cmdRetriveTPXBRL_Txn = New SqlCommand(StrSql, cnTpXBRL)
        cmdRetriveTPXBRL_Txn.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmdRetriveTPXBRL_Txn.Parameters.AddWithValue("@FY", strFY)
        drTPXBRL_Txn = cmdRetriveTPXBRL_Txn.ExecuteReader
        ' Read is called before HasRows is checked. HasRows reports whether the result has any
        ' row, so the field reads below run only when Read found one.
        drTPXBRL_Txn.Read()

        If drTPXBRL_Txn.HasRows = True Then
            lblFillFrom.Visible = True

            ' ToString turns a DBNull field into an empty string.
            RtxtDiscloser.Rtf = drTPXBRL_Txn("DisclosureOfSubsidiary").ToString
            ' Setting Text to a value that matches an item selects that item. This runs
            ' cboSubsidary_SelectedIndexChanged, which decides whether the grid is editable.
            cboSubsidary.Text = drTPXBRL_Txn("CompanySubsidary").ToString
            txtDetailsOfExemption.Text = IIf(IsDBNull(drTPXBRL_Txn("DetailsOfExemption").ToString), "", drTPXBRL_Txn("DetailsOfExemption").ToString)

        End If
        ' The reader is closed so that later commands can run on cnTpXBRL, which by default cannot
        ' run a second command while a reader on it is open.
        drTPXBRL_Txn.Close()

L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmOtherCurrentAssetsAbstract_ LoadOtherCurrentAssetsAbstract")
        Resume L0
    End Sub
    ''' <summary>
    ''' The save is offered only when there are unsaved grid edits and btnSave is enabled, that is,
    ''' outside the read-only state. The close goes ahead whatever the answer or the save outcome,
    ''' and deleteFormStatus runs on every close.
    ''' </summary>
    Private Sub frmNoteSubsidiaryInformation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'When user clicks on close button in the form, then the user is asked for saving the data (if there are changes in the data.)
        If blnDataChange = True AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
            End If
        End If
        deleteFormStatus(Me.Name)
    End Sub

    ''' <summary>
    ''' Sets the colours and layout, picks the default combo item, loads the stored data, and then
    ''' uses GetFormStatus to choose between edit mode and read-only mode.
    ''' </summary>
    Private Sub frmSubsidiaryInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L1

        frmMainForm.pnlMain.Visible = True
        ' Colours come from intRed, intGreen and intBlue. The CType to Byte raises an overflow for
        ' any value outside 0 to 255; that sends the handler to L1 and leaves the form with save
        ' and delete disabled.
        Me.BackColor = Color.FromArgb(CType(CType(intRed, Byte), Integer), CType(CType(intGreen, Byte), Integer), CType(CType(intBlue, Byte), Integer))

        sprSubsidiary_Sheet1.GrayAreaBackColor = Color.FromArgb(CType(CType(intRed, Byte), Integer), CType(CType(intGreen, Byte), Integer), CType(CType(intBlue, Byte), Integer))
        sprGurantee_Sheet1.GrayAreaBackColor = Color.FromArgb(CType(CType(intRed, Byte), Integer), CType(CType(intGreen, Byte), Integer), CType(CType(intBlue, Byte), Integer))
        lblIncomeStatement.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New Point(0, lblstatus.Location.Y)

        ' The default index is set before LoadSubsidiaryInformation, so a stored choice, when
        ' there is one, overrides it.
        cboSubsidary.SelectedIndex = 1

        ' Data loads even in read-only mode, so the form still shows the stored values while save
        ' and delete are disabled.
        LoadSubsidiaryInformation()
        'Status(Canedit or view only)and Red Banner
        If GetFormStatus(Me.Name) = True Then
            ' When GetFormStatus reports the form as already open, editing is blocked: save and
            ' delete are disabled and the red banner names UserCompName. Otherwise setFormStatus
            ' registers this form by its name.
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmSubsidiaryInformation _ frmSubsidiaryInformation_Load")
        ' After a load error both buttons are disabled, so a partly filled grid cannot replace the
        ' stored data.
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume L0
    End Sub
    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' Prints only the subsidiary grid, with a title built from the form caption and the year.
        PrintSpreadSheet(sprSubsidiary, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub btnViewDisclosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewDisclosure.Click
        frmDisclosure.Show()
        frmDisclosure.BringToFront()
        frmDisclosure.Text = " Disclosure : " & Me.Text & " For F.Y. " & strFY
        ' The disclosure form receives a copy of the RTF. This handler does not copy any edits
        ' made there back into RtxtDiscloser.
        frmDisclosure.rtxtDisclosure.Rtf = RtxtDiscloser.Rtf
    End Sub

    ''' <summary>
    ''' After a yes answer, deletes everything stored for this company and year in all four tables,
    ''' then clears the screen. Each delete takes effect on its own, with no transaction, so an
    ''' error jumps to L1 after the earlier deletes have already run.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo L1
        Dim intYN As MsgBoxResult
        intYN = MsgBox("Do you want to delete All Data saved in the form?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        Dim cmdDeleteBS As SqlCommand


        If intYN = MsgBoxResult.Yes Then
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If

            StrSql = "Delete From [NoteSubsidiaryInformationFY12] Where CompanyID = @CompanyID And FY = @FY"
            cmdDeleteBS = New SqlCommand(StrSql, cnTpXBRL)
            cmdDeleteBS.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdDeleteBS.Parameters.AddWithValue("@FY", strFY)
            cmdDeleteBS.ExecuteNonQuery()
            cmdDeleteBS = Nothing

            StrSql = "Delete From [NotesSubsidiaryInformationOthers] Where CompanyID = @CompanyID And FY = @FY"
            cmdDeleteBS = New SqlCommand(StrSql, cnTpXBRL)
            cmdDeleteBS.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdDeleteBS.Parameters.AddWithValue("@FY", strFY)
            cmdDeleteBS.ExecuteNonQuery()
            cmdDeleteBS = Nothing

            StrSql = "Delete From [NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary] Where CompanyID = @CompanyID And FY = @FY"
            cmdDeleteBS = New SqlCommand(StrSql, cnTpXBRL)
            cmdDeleteBS.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdDeleteBS.Parameters.AddWithValue("@FY", strFY)
            cmdDeleteBS.ExecuteNonQuery()
            cmdDeleteBS = Nothing

            StrSql = "Delete From [NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany] Where CompanyID = @CompanyID And FY = @FY"
            cmdDeleteBS = New SqlCommand(StrSql, cnTpXBRL)
            cmdDeleteBS.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdDeleteBS.Parameters.AddWithValue("@FY", strFY)
            cmdDeleteBS.ExecuteNonQuery()
            cmdDeleteBS = Nothing

            RtxtDiscloser.Text = ""
            ' Passing True clears only cell data across the whole grid, so formatting and the
            ' button cells stay.
            sprSubsidiary_Sheet1.ClearRange(0, 0, sprSubsidiary_Sheet1.RowCount, sprSubsidiary_Sheet1.ColumnCount, True)
            ClearSpread(sprGurantee_Sheet1, 0)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If

L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteSubsidiaryInformation - btnDelete_Click")
        Resume L0
    End Sub
    Private Sub sprSubsidiary_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprSubsidiary.ButtonClicked
        ' Columns 32 and 33 are the two guarantee buttons of a subsidiary row. The caption set
        ' here is the string that btnSaveGurantee_Click, LoadGuranteeDetails and
        ' btnDeleteGurantee_Click compare to choose a table. It must be set before
        ' LoadGuranteeDetails runs and must match their text exactly.
        If e.Column = 32 Then
            grpGurantee.Visible = True
            grpGurantee.Text = "Guarantee given for loans borrowed by subsidiary"
            grpGurantee.BringToFront()
            ' Rows left from the previous subsidiary are cleared first, because
            ' LoadGuranteeDetails writes only the rows it finds in the table.
            sprGurantee_Sheet1.ClearRange(0, 0, sprGurantee_Sheet1.NonEmptyRowCount, sprGurantee_Sheet1.ColumnCount, True)
            ' The active row index is the RelatedID used to load here. Through lblRowID it is also
            ' the RelatedID used when the panel is saved.
            LoadGuranteeDetails(sprSubsidiary_Sheet1.ActiveRowIndex)
            lblRowID.Text = sprSubsidiary_Sheet1.ActiveRowIndex
        End If
        If e.Column = 33 Then
            grpGurantee.Visible = True
            grpGurantee.BringToFront()
            grpGurantee.Text = "Guarantee by subsidiary for loans borrowed by company"
            sprGurantee_Sheet1.ClearRange(0, 0, sprGurantee_Sheet1.NonEmptyRowCount, sprGurantee_Sheet1.ColumnCount, True)
            LoadGuranteeDetails(sprSubsidiary_Sheet1.ActiveRowIndex)
            lblRowID.Text = sprSubsidiary_Sheet1.ActiveRowIndex
        End If
    End Sub
    Private Sub sprSubsidiary_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSubsidiary.CellClick

    End Sub

    Private Sub sprSubsidiary_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSubsidiary.CellDoubleClick
        LoadExcelData(sprSubsidiary_Sheet1, e.Row, e.Column)

    End Sub

    Private Sub sprSubsidiary_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprSubsidiary.EditChange
        ' Any edit in the subsidiary grid marks the form as changed for the closing prompt.
        blnDataChange = True
    End Sub
    Private Sub sprSubsidiary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprSubsidiary.KeyDown
        Dim lngActiveRow As Integer = sprSubsidiary_Sheet1.ActiveRowIndex
        Dim lngActiveCol As Integer = sprSubsidiary_Sheet1.ActiveColumnIndex
        ' Delete or Escape clears the active cell's text when that cell is selected and not
        ' locked. This path does not set blnDataChange.
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If sprSubsidiary_Sheet1.IsSelected(lngActiveRow, lngActiveCol) And sprSubsidiary_Sheet1.Cells(lngActiveRow, lngActiveCol).Locked = False Then
                sprSubsidiary_Sheet1.Cells(lngActiveRow, lngActiveCol).ResetText()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces the guarantees of one subsidiary row, the one held in lblRowID, in the table that
    ''' the panel caption chooses. Example: row 2 with three lines on screen first deletes the rows
    ''' with RelatedID 2 for this company, year, report type and YearDetail, then inserts three rows
    ''' with RelatedID 2. The delete and the inserts share one transaction.
    ''' </summary>
    Private Sub btnSaveGurantee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveGurantee.Click
        On Error GoTo L1
        Dim dsGurantee As New DataSet
        Dim drGurantee As DataRow
        Dim daGurantee As SqlDataAdapter
        Dim dtGurantee As New DataTable

        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        Dim lngRows As Integer
        ' The delete and the inserts run in one transaction that L1 rolls back.
        Dim blnInTransaction As Boolean = False
        Dim cmdTransaction As SqlCommand = New SqlCommand("BEGIN TRANSACTION", cnTpXBRL)
        cmdTransaction.ExecuteNonQuery()
        blnInTransaction = True

        ' The two branches differ only in table name. Their filter includes ReportType and
        ' YearDetail as well as company, year and row.
        If grpGurantee.Text = "Guarantee given for loans borrowed by subsidiary" Then

            StrSql = "Delete From [NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary] Where CompanyID = @CompanyID" _
                & " And FY = @FY And ReportType = @ReportType" _
                & " And YearDetail = @YearDetail And RelatedID = @RelatedID"
            Dim cmdDeleteBS As SqlCommand = New SqlCommand(StrSql, cnTpXBRL)
            cmdDeleteBS.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdDeleteBS.Parameters.AddWithValue("@FY", strFY)
            cmdDeleteBS.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmdDeleteBS.Parameters.AddWithValue("@YearDetail", strFY)
            cmdDeleteBS.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
            cmdDeleteBS.ExecuteNonQuery()
            cmdDeleteBS = Nothing

            ' As in btnSave_Click, the select after the delete returns no rows. It only supplies
            ' the schema and the source for the generated INSERT.
            StrSql = "Select * From [NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary] Where CompanyID = @CompanyID" _
                 & " And FY = @FY And ReportType = @ReportType" _
                 & " And YearDetail = @YearDetail And RelatedID = @RelatedID"

            daGurantee = New SqlDataAdapter(StrSql, cnTpXBRL)
            daGurantee.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
            daGurantee.SelectCommand.Parameters.AddWithValue("@FY", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            daGurantee.SelectCommand.Parameters.AddWithValue("@YearDetail", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
            daGurantee.Fill(dsGurantee, "Gurantee")
            dtGurantee = dsGurantee.Tables("Gurantee")
        ElseIf grpGurantee.Text = "Guarantee by subsidiary for loans borrowed by company" Then

            StrSql = "Delete From [NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany] Where CompanyID = @CompanyID" _
                 & " And FY = @FY And ReportType = @ReportType" _
                 & " And YearDetail = @YearDetail And RelatedID = @RelatedID"
            Dim cmdDeleteBS As SqlCommand = New SqlCommand(StrSql, cnTpXBRL)
            cmdDeleteBS.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdDeleteBS.Parameters.AddWithValue("@FY", strFY)
            cmdDeleteBS.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmdDeleteBS.Parameters.AddWithValue("@YearDetail", strFY)
            cmdDeleteBS.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
            cmdDeleteBS.ExecuteNonQuery()
            cmdDeleteBS = Nothing

            StrSql = "Select * From [NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany] Where CompanyID = @CompanyID" _
                 & " And FY = @FY And ReportType = @ReportType" _
                 & " And YearDetail = @YearDetail And RelatedID = @RelatedID"

            daGurantee = New SqlDataAdapter(StrSql, cnTpXBRL)
            daGurantee.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
            daGurantee.SelectCommand.Parameters.AddWithValue("@FY", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            daGurantee.SelectCommand.Parameters.AddWithValue("@YearDetail", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
            daGurantee.Fill(dsGurantee, "Gurantee")
            dtGurantee = dsGurantee.Tables("Gurantee")
        End If


        ' Every row up to the last non-empty one is inserted, including blank rows in between.
        ' Name and CIN are stored as cell text.
        For lngRows = 0 To sprGurantee_Sheet1.NonEmptyRowCount - 1
            drGurantee = dtGurantee.NewRow
            drGurantee("CompanyID") = intCompanyID
            drGurantee("FY") = strFY
            drGurantee("YearDetail") = strFY
            drGurantee("ReportType") = intNatureOfReport
            drGurantee("NameOfGuaranteedParty") = sprGurantee_Sheet1.Cells(lngRows, 0).Text
            drGurantee("CINOfGuaranteedParty") = sprGurantee_Sheet1.Cells(lngRows, 1).Text

            If grpGurantee.Text = "Guarantee given for loans borrowed by subsidiary" Then
                ' Only the amount column that matches the caption is filled. Val reads the leading
                ' number of the cell value, so "1,500" is stored as 1 and text with no leading
                ' number as 0.
                drGurantee("AmountGuaranteedOnLoansBorrowedBySubsidiary") = Val(sprGurantee_Sheet1.Cells(lngRows, 2).Value)
            ElseIf grpGurantee.Text = "Guarantee by subsidiary for loans borrowed by company" Then
                drGurantee("AmountGuaranteedOnLoansBorrowedByCompany") = Val(sprGurantee_Sheet1.Cells(lngRows, 2).Value)
            End If

            ' RelatedID takes the number held in lblRowID, which is the grid row the panel was
            ' opened for.
            drGurantee("RelatedID") = Val(lblRowID.Text)
            dtGurantee.Rows.Add(drGurantee)
        Next

        Dim cmbGurantee As SqlCommandBuilder
        cmbGurantee = New SqlCommandBuilder
        cmbGurantee = New SqlCommandBuilder(daGurantee)
        daGurantee.Update(dtGurantee)
        cmdTransaction.CommandText = "COMMIT TRANSACTION"
        cmdTransaction.ExecuteNonQuery()
        blnInTransaction = False

        MsgBox("Saved Successfully")
' L0 hides the panel after success and after an error alike, so a failed save also closes the
' panel.
L0:
        grpGurantee.Visible = False
        Exit Sub
L1:
        If blnInTransaction = True And cnTpXBRL.State = ConnectionState.Open Then
            blnInTransaction = False
            cmdTransaction.CommandText = "ROLLBACK TRANSACTION"
            cmdTransaction.ExecuteNonQuery()
        End If
        LogError(Err.Description, "frmNoteSubsidiaryInformation _ btnSaveGurantee_Click")
        Resume L0
    End Sub
    ''' <summary>
    ''' intID is the subsidiary grid row index and is matched against RelatedID. The table comes
    ''' from grpGurantee.Text, so the caller must set the caption first. Rows are read in ID order
    ''' and written to guarantee grid rows 0, 1, 2 and onward.
    ''' </summary>
    Private Sub LoadGuranteeDetails(ByVal intID As Integer)
        On Error GoTo L1
        Dim daGurantee As SqlDataAdapter
        Dim dsGurantee As New DataSet
        Dim dtGurantee As New DataTable

        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        Dim lngRows As Integer

        If grpGurantee.Text = "Guarantee given for loans borrowed by subsidiary" Then

            StrSql = "Select * From [NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary] Where CompanyID = @CompanyID" _
                & " And FY = @FY And ReportType = @ReportType" _
                & " And YearDetail = @YearDetail And RelatedID = @RelatedID Order by ID"
            daGurantee = New SqlDataAdapter(StrSql, cnTpXBRL)
            daGurantee.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
            daGurantee.SelectCommand.Parameters.AddWithValue("@FY", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            daGurantee.SelectCommand.Parameters.AddWithValue("@YearDetail", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@RelatedID", intID)
            daGurantee.Fill(dsGurantee, "NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary")
            dtGurantee = dsGurantee.Tables("NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary")

        ElseIf grpGurantee.Text = "Guarantee by subsidiary for loans borrowed by company" Then

            StrSql = "Select * From [NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany] Where CompanyID = @CompanyID" _
                & " And FY = @FY And ReportType = @ReportType" _
                & " And YearDetail = @YearDetail And RelatedID = @RelatedID Order by ID"
            daGurantee = New SqlDataAdapter(StrSql, cnTpXBRL)
            daGurantee.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
            daGurantee.SelectCommand.Parameters.AddWithValue("@FY", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            daGurantee.SelectCommand.Parameters.AddWithValue("@YearDetail", strFY)
            daGurantee.SelectCommand.Parameters.AddWithValue("@RelatedID", intID)
            daGurantee.Fill(dsGurantee, "NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany")
            dtGurantee = dsGurantee.Tables("NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany")
        End If

        ' With no stored rows, the grid stays as the caller cleared it.
        If dtGurantee.Rows.Count > 0 Then
            For lngRows = 0 To dtGurantee.Rows.Count - 1
                ' The grid gains one row whenever the index reaches RowCount. Example: with
                ' RowCount 2 and three stored rows, index 2 raises RowCount to 3 before row 2 is
                ' written.
                If lngRows >= sprGurantee_Sheet1.RowCount Then
                    sprGurantee_Sheet1.RowCount = sprGurantee_Sheet1.RowCount + 1
                End If
                sprGurantee_Sheet1.Cells(lngRows, 0).Text = IIf(IsDBNull(dtGurantee.Rows(lngRows).Item("NameOfGuaranteedParty")) = True, "", dtGurantee.Rows(lngRows).Item("NameOfGuaranteedParty"))
                sprGurantee_Sheet1.Cells(lngRows, 1).Text = IIf(IsDBNull(dtGurantee.Rows(lngRows).Item("CINOfGuaranteedParty")) = True, "", dtGurantee.Rows(lngRows).Item("CINOfGuaranteedParty"))
                If grpGurantee.Text = "Guarantee given for loans borrowed by subsidiary" Then
                    sprGurantee_Sheet1.Cells(lngRows, 2).Text = IIf(IsDBNull(dtGurantee.Rows(lngRows).Item("AmountGuaranteedOnLoansBorrowedBySubsidiary")) = True, "", dtGurantee.Rows(lngRows).Item("AmountGuaranteedOnLoansBorrowedBySubsidiary"))
                ElseIf grpGurantee.Text = "Guarantee by subsidiary for loans borrowed by company" Then
                    sprGurantee_Sheet1.Cells(lngRows, 2).Text = IIf(IsDBNull(dtGurantee.Rows(lngRows).Item("AmountGuaranteedOnLoansBorrowedByCompany")) = True, "", dtGurantee.Rows(lngRows).Item("AmountGuaranteedOnLoansBorrowedByCompany"))
                End If
            Next
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteSubsidiaryInformation _ LoadGuranteeDetails")
        Resume L0
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hides the panel without saving. The next button click clears the panel and reloads it
        ' from the database.
        grpGurantee.Visible = False
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        frmCINDINDetails.Show()
        frmCINDINDetails.BringToFront()
    End Sub

    Private Sub sprGurantee_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprGurantee.CellDoubleClick
        LoadExcelData(sprGurantee_Sheet1, e.Row, e.Column)

    End Sub

    Private Sub btnDeleteGurantee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGurantee.Click
        ' The table is chosen from the caption. The second caption goes to the company-loans
        ' table, and any other caption goes to the subsidiary-loans table.
        If grpGurantee.Text = "Guarantee by subsidiary for loans borrowed by company" Then
            DeleteTableDetails(sprGurantee_Sheet1, strFY, "NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany", 0)
        Else
            DeleteTableDetails(sprGurantee_Sheet1, strFY, "NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary", 0)
        End If
    End Sub

    ''' <summary>
    ''' Counts named rows among the first NonEmptyRowCount rows, using the same test as
    ''' btnSave_Click, so the count matches the rows a save would store. Example: rows A, empty, B
    ''' give 2.
    ''' </summary>
    Private Function CountSubsidiaryRows() As Integer
        Dim intCount As Integer = 0
        For intRow As Integer = 0 To sprSubsidiary_Sheet1.NonEmptyRowCount - 1
            If sprSubsidiary_Sheet1.Cells(intRow, 0).Text <> "" Then intCount = intCount + 1
        Next
        Return intCount
    End Function

    ''' <summary>
    ''' Writes form-level messages into the validation grid at ValidationRow, then runs the grid
    ''' check and shows frmValidation. "Yes" needs at least one named subsidiary, "No" allows none,
    ''' and an empty choice is reported as a missing field.
    ''' </summary>
    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' frmValidation is closed first. ValidationRow is not reset here, so new messages are
        ' appended after the rows already counted.
        frmValidation.Close()

        If Trim(cboSubsidary.Text) = "Yes" Then
            If CountSubsidiaryRows() = 0 Then
                ' The validation grid grows by one row when ValidationRow points past its last
                ' row. Example: with RowCount 5 and ValidationRow 5, RowCount becomes 6 before row
                ' 5 is written.
                If ValidationRow > frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                    frmValidation.sprvalidation_Sheet1.RowCount = frmValidation.sprvalidation_Sheet1.RowCount + 1
                End If
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = "Details Of Subsidiaries"
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "Details of atleast one subsidiary shall be mandatory if yes is selected in field 'WhetherCompanyHasSubsidiaryCompanies'."
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 2).Text = strFY
                ' The row height is set to its preferred height so the long message shows in full.
                frmValidation.sprvalidation_Sheet1.Rows(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows(ValidationRow).GetPreferredHeight
                ValidationRow = ValidationRow + 1
            End If
        ElseIf Trim(cboSubsidary.Text) = "No" Then
            If CountSubsidiaryRows() > 0 Then
                If ValidationRow > frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                    frmValidation.sprvalidation_Sheet1.RowCount = frmValidation.sprvalidation_Sheet1.RowCount + 1
                End If
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = "Details Of Subsidiaries"
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "Subsidiary details can be entered only if yes is selected in field 'WhetherCompanyHasSubsidiaryCompanies'."
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 2).Text = strFY
                frmValidation.sprvalidation_Sheet1.Rows(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows(ValidationRow).GetPreferredHeight
                ValidationRow = ValidationRow + 1
            End If
        ElseIf Trim(cboSubsidary.Text) = "" Then
            If ValidationRow > frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                frmValidation.sprvalidation_Sheet1.RowCount = frmValidation.sprvalidation_Sheet1.RowCount + 1
            End If
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = "Whether Company Has Subsidiary Companies"
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "This is a mandatory field. Details of atleast one subsidiary shall be mandatory if yes is selected in field 'WhetherCompanyHasSubsidiaryCompanies'. Subsidiary details can be entered only if yes is selected in this field."
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 2).Text = strFY
            frmValidation.sprvalidation_Sheet1.Rows(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows(ValidationRow).GetPreferredHeight
            ValidationRow = ValidationRow + 1
        End If
        ' When blnValidateData is set, the ActiveSheet cell named by columns 4 and 5 of the
        ' validation grid's active row gets a white background again.
        If blnValidateData = True Then
            ActiveSheet.Cells(CInt(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value), CInt(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value)).BackColor = Color.White

        End If

        If cboSubsidary.Text = "Yes" Then
            ' The grid check and the display of the validation form run whatever the combo choice
            ' is.
            ValidateBSDetailTable(sprSubsidiary_Sheet1, strFY)
            frmValidation.Show()
            frmValidation.BringToFront()
        Else
            ValidateBSDetailTable(sprSubsidiary_Sheet1, strFY)
            frmValidation.Show()
            frmValidation.BringToFront()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        On Error GoTo L1
        ' The menu acts only when the subsidiary grid has focus; otherwise nothing is removed.
        If Me.ActiveControl.Equals(sprSubsidiary) Then
            ' After removal, every later row moves up one index, and its saved guarantees move
            ' with it; the removed row's guarantees are deleted. A form open elsewhere cannot save
            ' the grid, so it leaves the guarantees as they are.
            If btnSave.Enabled = True Then RemoveGurantees(sprSubsidiary_Sheet1.ActiveRowIndex)
            ' Only the grid row is removed here. The stored subsidiary rows change at the next
            ' save, which rewrites them from the grid.
            sprSubsidiary_Sheet1.ActiveRow.Remove()
            blnDataChange = True
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteSubsidiaryInformation _ ToolStripMenuItem1_Click")
        Resume L0
    End Sub

    ''' <summary>
    ''' Deletes the guarantees of grid row intRow in both guarantee tables and moves those of the
    ''' later rows up one row index, as the grid rows move when intRow is removed. Errors go to the
    ''' caller's handler.
    ''' </summary>
    Private Sub RemoveGurantees(ByVal intRow As Integer)
        Dim cmdGurantee As SqlCommand

        OpenConnection()
        ' Both guarantee tables are renumbered the same way, so both stay aligned with the grid
        ' rows.
        For Each strTable As String In New String() {"NotesSubsidiaryInformation-GuaranteeGivenForLoansBorrowedBySubsidiary", "NotesSubsidiaryInformation-GuaranteeBySubsidiaryForLoansBorrowedByCompany"}
            ' The filter covers company and year only, so guarantees of every ReportType are
            ' deleted and shifted.
            StrSql = "Delete From [" & strTable & "] Where CompanyID = @CompanyID And FY = @FY And RelatedID = @RelatedID"
            cmdGurantee = New SqlCommand(StrSql, cnTpXBRL)
            cmdGurantee.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdGurantee.Parameters.AddWithValue("@FY", strFY)
            cmdGurantee.Parameters.AddWithValue("@RelatedID", intRow)
            cmdGurantee.ExecuteNonQuery()

            ' The update reuses the command and its three parameters. The delete must run before
            ' the shift, or the row after intRow would move onto intRow and be deleted as well.
            ' Example: guarantees at RelatedID 0, 1, 2, 3 with intRow 1: 1 is deleted, then 2
            ' becomes 1 and 3 becomes 2. The CAST compares and decrements RelatedID as an integer.
            cmdGurantee.CommandText = "Update [" & strTable & "] Set RelatedID = CAST(RelatedID AS int) - 1 Where CompanyID = @CompanyID And FY = @FY And CAST(RelatedID AS int) > @RelatedID"
            cmdGurantee.ExecuteNonQuery()
        Next
    End Sub

End Class
