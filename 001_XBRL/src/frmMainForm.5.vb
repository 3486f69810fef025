' Handles the main window's Previous button and menu commands for a set of child schedule forms.
' The Previous handler first steps a combo on the Excel fill form back one entry. It then reads
' the numeric Tag of the active MDI child and uses it to pick one step in a fixed backward chain
' of forms, closing one form and showing another. Most menu handlers only show a form and bring it
' to the front. The help and link items start a browser at a fixed executable path, passing either
' a web page or a PDF in the application's startup folder. User management opens only when the
' shared blnAdminLevel flag is set.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.ControlChars
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.CalcEngine

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

#Region "Form Control Events"

    ''' <summary>
    ''' Goes one step back through the schedule chain. The chain order lives only in the Select Case
    ''' below, so adding or reordering a schedule means editing matching cases here. The
    ''' next-direction navigation must be kept in step with it. Every form name refers to the Visual
    ''' Basic default instance. Calling Show after an earlier Close therefore creates a fresh
    ''' instance of that form.
    ''' </summary>
    Private Sub picPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrevious.Click
        ' Keeps the fill-from-Excel combo in step with the backward move when the balance sheet
        ' and P&L option is ticked. The SelectedIndex <> 0 test keeps the index from going below
        ' zero. Using And instead of AndAlso means all three operands are evaluated. Setting
        ' SelectedIndex raises the combo's SelectedIndexChanged event.
        If frmFillFromExcelFile.Visible = True And frmFillFromExcelFile.CmbForms.SelectedIndex <> 0 And frmFillFromExcelFile.ChkBalanceSheetAndPL.Checked = True Then
            frmFillFromExcelFile.CmbForms.SelectedIndex = frmFillFromExcelFile.CmbForms.SelectedIndex - 1
        End If

        ' Same step-back rule for the cost audit option. This check runs separately from the one
        ' above, and it uses the index as that check left it.
        If frmFillFromExcelFile.Visible = True And frmFillFromExcelFile.CmbForms.SelectedIndex <> 0 And frmFillFromExcelFile.chkCostAuditAndCR.Checked = True Then
            frmFillFromExcelFile.CmbForms.SelectedIndex = frmFillFromExcelFile.CmbForms.SelectedIndex - 1
        End If

        ' An MDI child with an empty Tag, or no active child at all, leaves the form chain
        ' untouched. Only the combo adjustment above has effect in that case.
        If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild.Tag <> "" Then
            ' Val reads the leading number of the Tag text. For Tag "3", Val gives 3, so the code
            ' closes frmCashFlowStatementIndirectMethod and shows frmStmtOfCashFlowDirectMethod.
            ' In general, case n closes the form tagged n and shows the one tagged n-1. A
            ' non-numeric Tag gives 0 and falls to Case Else.
            Select Case Val(ActiveMdiChild.Tag)
                ' Case 1 is the start of the chain. Going back from the balance sheet returns to
                ' the company index instead of another schedule.
                Case 1
                    frmBalanceSheet.Close()
                    frmCompanyIndex.Show()
                    frmCompanyIndex.BringToFront()
                    ' Hiding pnlMain on the way back to the company index lets that form show
                    ' without the main panel over it. The later cases leave the panel's visibility
                    ' unchanged.
                    pnlMain.Visible = False
                Case 2
                    frmStmtOfCashFlowDirectMethod.Close()
                    frmBalanceSheet.Show()
                    frmBalanceSheet.BringToFront()
                Case 3
                    frmCashFlowStatementIndirectMethod.Close()
                    frmStmtOfCashFlowDirectMethod.Show()
                    frmStmtOfCashFlowDirectMethod.BringToFront()
                Case 4
                    frmShareCapital.Close()
                    frmCashFlowStatementIndirectMethod.Show()
                    frmCashFlowStatementIndirectMethod.BringToFront()
                Case 5
                    frmNotesReservesAndSurplus.Close()
                    frmShareCapital.Show()
                    frmShareCapital.BringToFront()
                Case 6
                    frmNotesBorrowing.Close()
                    frmNotesReservesAndSurplus.Show()
                    frmNotesReservesAndSurplus.BringToFront()
                Case 7
                    frmNotesNonCurrentInvestment.Close()
                    frmNotesBorrowing.Show()
                    frmNotesBorrowing.BringToFront()
                Case 8
                    frmNotesCurrentInvestment.Close()
                    frmNotesNonCurrentInvestment.Show()
                    frmNotesNonCurrentInvestment.BringToFront()
                Case 9
                    frmNotesSubclassification.Close()
                    frmNotesCurrentInvestment.Show()
                    frmNotesCurrentInvestment.BringToFront()
                Case 10
                    frmAddtInfoRegToBalSht.Close()
                    frmNotesSubclassification.Show()
                    frmNotesSubclassification.BringToFront()
                Case 11
                    frmNotesTangibleAssests.Close()
                    frmAddtInfoRegToBalSht.Show()
                    frmAddtInfoRegToBalSht.BringToFront()
                Case 12
                    frmNoteIntangibleAssets.Close()
                    frmNotesTangibleAssests.Show()
                    frmNotesTangibleAssests.BringToFront()
                Case 13
                    frmNoteRelatedParties.Close()
                    frmNoteIntangibleAssets.Show()
                    frmNoteIntangibleAssets.BringToFront()
                Case 14
                    frmNoteInvestmentsinAssociates.Close()
                    frmNoteRelatedParties.Show()
                    frmNoteRelatedParties.BringToFront()
                Case 15
                    frmNotesInvestmentsinointentures.Close()
                    frmNoteInvestmentsinAssociates.Show()
                    frmNoteInvestmentsinAssociates.BringToFront()
                Case 16
                    frmNotesConsolidateFinancialStatement.Close()
                    frmNotesInvestmentsinointentures.Show()
                    frmNotesInvestmentsinointentures.BringToFront()
                Case 17
                    frmNoteSubsidiaryInformation.Close()
                    ' Which schedule comes before the subsidiary schedule depends on the report
                    ' nature chosen on the company index form. The combo is found by name inside
                    ' GroupBox4. Consolidated shows the consolidated schedule. Standalone skips
                    ' that schedule, so the user lands one step further back. Any other text
                    ' closes the subsidiary form and shows nothing.
                    If frmCompanyIndex.GroupBox4.Controls("cboNatureOfReport").Text = "Consolidated" Then
                        frmNotesConsolidateFinancialStatement.Show()
                        frmNotesConsolidateFinancialStatement.BringToFront()
                    ElseIf frmCompanyIndex.GroupBox4.Controls("cboNatureOfReport").Text = "Standalone" Then
                        ' The message explains why the consolidated schedule is skipped. It then
                        ' moves to the joint venture schedule, the entry before the consolidated
                        ' one in the chain.
                        MsgBox("Schedule Not Applicable : [202600] Notes - Consolidated financial statements,To Get Visible - Change the Value for 'Nature Of Report' - from 'Company Index Form', for Now Moving to Previous Schedule!!!")
                        frmNotesInvestmentsinointentures.Show()
                        frmNotesInvestmentsinointentures.BringToFront()
                    End If

                ' Cases 18 to 43 repeat the same close-then-show pattern along the chain. Each
                ' case closes its own form and shows the one with the next lower number.
                Case 18
                    FrmDisclosuresAuditorsReport.Close()
                    frmNoteSubsidiaryInformation.Show()
                    frmNoteSubsidiaryInformation.BringToFront()
                Case 19
                    FrmDisclosuresDirectorsReport.Close()
                    FrmDisclosuresAuditorsReport.Show()
                    FrmDisclosuresAuditorsReport.BringToFront()
                Case 20
                    frmIncomeStatementMain.Close()
                    FrmDisclosuresDirectorsReport.Show()
                    FrmDisclosuresDirectorsReport.BringToFront()
                Case 21
                    frmNoteForeignExchangeTransaction.Close()
                    frmIncomeStatementMain.Show()
                    frmIncomeStatementMain.BringToFront()
                Case 22
                    frmNotesRevenue.Close()
                    frmNoteForeignExchangeTransaction.Show()
                    frmNoteForeignExchangeTransaction.BringToFront()
                Case 23
                    frmNotesSubClassificationIncomeExpense.Close()
                    frmNotesRevenue.Show()
                    frmNotesRevenue.BringToFront()
                Case 24
                    frmAdditionalDetIncomeTaxStmt.Close()
                    frmNotesSubClassificationIncomeExpense.Show()
                    frmNotesSubClassificationIncomeExpense.BringToFront()
                Case 25
                    FrmNotesDirectorRemuerationAndOtherInformatiion.Close()
                    frmAdditionalDetIncomeTaxStmt.Show()
                    frmAdditionalDetIncomeTaxStmt.BringToFront()
                Case 26
                    frmNoteChangesInAccountingPolicies.Close()
                    FrmNotesDirectorRemuerationAndOtherInformatiion.Show()
                    FrmNotesDirectorRemuerationAndOtherInformatiion.BringToFront()
                Case 27
                    frmNoteEventsOccuringAfterBalanceSheetDate.Close()
                    frmNoteChangesInAccountingPolicies.Show()
                    frmNoteChangesInAccountingPolicies.BringToFront()
                Case 28
                    frmNoteEmployeeBenefits.Close()
                    frmNoteEventsOccuringAfterBalanceSheetDate.Show()
                    frmNoteEventsOccuringAfterBalanceSheetDate.BringToFront()
                Case 29
                    FrmNotesSegmentReporting.Close()
                    frmNoteEmployeeBenefits.Show()
                    frmNoteEmployeeBenefits.BringToFront()
                Case 30
                    frmNoteLeases.Close()
                    FrmNotesSegmentReporting.Show()
                    FrmNotesSegmentReporting.BringToFront()
                Case 31
                    frmNoteImpairmentofAssets.Close()
                    frmNoteLeases.Show()
                    frmNoteLeases.BringToFront()
                Case 32
                    frmNotesGovernmentGrantsAndSubsidies.Close()
                    frmNoteImpairmentofAssets.Show()
                    frmNoteImpairmentofAssets.BringToFront()
                Case 33
                    frmNotesBorrowingCost.Close()
                    frmNotesGovernmentGrantsAndSubsidies.Show()
                    frmNotesGovernmentGrantsAndSubsidies.BringToFront()
                Case 34
                    frmNotesIncomeTax.Close()
                    frmNotesBorrowingCost.Show()
                    frmNotesBorrowingCost.BringToFront()
                Case 35
                    frmNotesDiscontinuingOperations.Close()
                    frmNotesIncomeTax.Show()
                    frmNotesIncomeTax.BringToFront()
                Case 36
                    frmNotesOtherProvisions.Close()
                    frmNotesDiscontinuingOperations.Show()
                    frmNotesDiscontinuingOperations.BringToFront()
                Case 37
                    frmNoteAmalgamation.Close()
                    frmNotesOtherProvisions.Show()
                    frmNotesOtherProvisions.BringToFront()
                Case 38
                    FrmNotesCashFlowStatementAndBalances.Close()
                    frmNoteAmalgamation.Show()
                    frmNoteAmalgamation.BringToFront()
                Case 39
                    frmNotesConstructionContracts.Close()
                    FrmNotesCashFlowStatementAndBalances.Show()
                    FrmNotesCashFlowStatementAndBalances.BringToFront()
                Case 40
                    frmNotesEarningsPerShare.Close()
                    frmNotesConstructionContracts.Show()
                    frmNotesConstructionContracts.BringToFront()
                Case 41
                    frmNotesEmployeeShare.Close()
                    frmNotesEarningsPerShare.Show()
                    frmNotesEarningsPerShare.BringToFront()
                Case 42
                    frmNotesDisclosurespertainingtorealestate.Close()
                    frmNotesEmployeeShare.Show()
                    frmNotesEmployeeShare.BringToFront()
                Case 43
                    frmNoteFinancialInstrument.Close()
                    frmNotesDisclosurespertainingtorealestate.Show()
                    frmNotesDisclosurespertainingtorealestate.BringToFront()
                ' Tag values of 0, above 43, or not numeric all fall back to showing the balance
                ' sheet. No form is closed in this case.
                Case Else
                    frmBalanceSheet.Show()
                    frmBalanceSheet.BringToFront()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the lookup form that finds which schedule holds a given element. BringToFront raises
    ''' it above the other children if it is already open.
    ''' </summary>
    Private Sub FindScheduleNameForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindScheduleNameForElementToolStripMenuItem.Click
        frmFindSchedule.Show()
        frmFindSchedule.BringToFront()
    End Sub

    ''' <summary>
    ''' This item and the ones below start the browser as a separate process, using a fixed
    ''' executable path and a document address as its command-line argument.
    ''' </summary>
    Private Sub MCAXBRLEFilingManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCAXBRLEFilingManualToolStripMenuItem.Click
        ' Errors from Shell, such as the browser executable not being found at that path, are
        ' suppressed. The click then does nothing visible.
        On Error Resume Next
        ' MaximizedFocus opens the browser window maximized and gives it focus. Shell returns
        ' without waiting for the browser to exit.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://mca.gov.in/Ministry/pdf/XBRL_Filing_Manual_v2.0_14thOct2012.pdf", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Same browser launch as above, pointing to the online filing portal. Failures are again
    ''' ignored by On Error Resume Next.
    ''' </summary>
    Private Sub UploadXBRLEFormsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadXBRLEFormsToolStripMenuItem.Click
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://www.mca.gov.in/DCAPortalWeb/", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' The form PDFs are expected in the application's startup folder. The path is appended to the
    ''' browser command line.
    ''' </summary>
    Private Sub Form23ACXBRLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form23ACXBRLToolStripMenuItem.Click
        On Error Resume Next
        ' The doubled quote marks write a literal quote around the full PDF path. This keeps a
        ' startup folder with spaces in its name as a single argument to the browser. If the file
        ' is missing, the browser gets the path anyway and no error is raised here.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ & Application.StartupPath & "\1103-Form23ACXbrl.pdf""", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' The help PDF for the same form is read from the startup folder, using the same quoting rule
    ''' as the form PDF above.
    ''' </summary>
    Private Sub Form23ACXBRLHelpDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form23ACXBRLHelpDocumentToolStripMenuItem.Click
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ & Application.StartupPath & "\1103-Form23ACXbrl_help.pdf""", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Opens the PDF for the other filing form from the startup folder. The file name here ends in
    ''' an upper-case extension, which Windows file lookup treats the same as lower case.
    ''' </summary>
    Private Sub Form23ACAXBRLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form23ACAXBRLToolStripMenuItem.Click
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ & Application.StartupPath & "\1104-Form23ACAXbrl.PDF""", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' The companion help PDF for the form above, resolved from the startup folder in the same way.
    ''' </summary>
    Private Sub Form23ACAXBRLHelpDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form23ACAXBRLHelpDocumentToolStripMenuItem.Click
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ & Application.StartupPath & "\1104-Form23ACAXbrl_help.PDF""", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Opens the filing-steps PDF from the startup folder, using the same quoted-path command line.
    ''' </summary>
    Private Sub StepsForEFilingXBRLInstanceDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepsForEFilingXBRLInstanceDocumentToolStripMenuItem.Click
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ & Application.StartupPath & "\steps_efiling_XBRL_document.PDF""", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Passes a spreadsheet address to the browser instead of a page, so the browser handles the
    ''' download. Failures are suppressed like the other links.
    ''' </summary>
    Private Sub DownloadLatesTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadLatesTemplateToolStripMenuItem.Click
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://www.vendor.example/Updates/GalreRen%20XBRL%20Excel%20Templates.xls", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Shows the extension form and raises it above other windows.
    ''' </summary>
    Private Sub RunToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunToolStripMenuItem.Click
        frmDemoExtension.Show()
        frmDemoExtension.BringToFront()
    End Sub

    ''' <summary>
    ''' Access depends only on the shared blnAdminLevel flag, which is set elsewhere. Non-admin
    ''' users get a message and no form.
    ''' </summary>
    Private Sub UserManagementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserManagementToolStripMenuItem.Click
        If blnAdminLevel = True Then
            ' If the form is already visible, it is only raised, so any open instance and its
            ' state are kept.
            If frmUserManagement.Visible = True Then
                frmUserManagement.BringToFront()
            Else
                frmUserManagement.Show()
                frmUserManagement.BringToFront()
            End If
        Else
            MsgBox("You are not authorised user. Contact your administrator.", MsgBoxStyle.Information)
            ' Resets the cursor to the default. This covers a wait cursor left over from earlier
            ' work before the handler returns.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows the company and director identification details form.
    ''' </summary>
    Private Sub CompanyOrDirectorDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyOrDirectorDetailsToolStripMenuItem.Click
        frmCINDINDetails.Show()
        frmCINDINDetails.BringToFront()
    End Sub

    ''' <summary>
    ''' This handler and those that follow each open one schedule directly, out of chain order. Show
    ''' on a form that is already open only activates it, so repeated clicks do not create
    ''' duplicates of the default instance.
    ''' </summary>
    Private Sub mnuAdditionalDisclosuresonBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdditionalDisclosuresonBL.Click
        frmAddtInfoRegToBalSht.Show()
        frmAddtInfoRegToBalSht.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the related party schedule, which is chain position 13.
    ''' </summary>
    Private Sub mnuNotesRelatedParty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesRelatedParty.Click
        frmNoteRelatedParties.Show()
        frmNoteRelatedParties.BringToFront()
    End Sub

    Private Sub mnuNotesInvestmentInAssociates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesInvestmentInAssociates.Click
        frmNoteInvestmentsinAssociates.Show()
        frmNoteInvestmentsinAssociates.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the joint venture schedule. Back navigation also lands here when the report is
    ''' standalone.
    ''' </summary>
    Private Sub mnuInterestInJointVenture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterestInJointVenture.Click
        frmNotesInvestmentsinointentures.Show()
        frmNotesInvestmentsinointentures.BringToFront()
    End Sub

    ''' <summary>
    ''' The handler name starts with frm, but it belongs to a menu item and opens the auditors'
    ''' report disclosures form.
    ''' </summary>
    Private Sub frmDisclosureAuditorReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmDisclosureAuditorReport.Click
        FrmDisclosuresAuditorsReport.Show()
        FrmDisclosuresAuditorsReport.BringToFront()
    End Sub

    Private Sub mnuDisclosureDirectorReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisclosureDirectorReport.Click
        FrmDisclosuresDirectorsReport.Show()
        FrmDisclosuresDirectorsReport.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the income statement, which is chain position 20 in the Previous handler.
    ''' </summary>
    Private Sub mnuPLStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPLStatement.Click
        frmIncomeStatementMain.Show()
        frmIncomeStatementMain.BringToFront()
    End Sub

    Private Sub mnuNotesEffectOfChangesForeignExchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesEffectOfChangesForeignExchange.Click
        frmNoteForeignExchangeTransaction.Show()
        frmNoteForeignExchangeTransaction.BringToFront()
    End Sub

    Private Sub NotesDirectorRemunerationAndOtherInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesDirectorRemunerationAndOtherInformationToolStripMenuItem.Click
        FrmNotesDirectorRemuerationAndOtherInformatiion.Show()
        FrmNotesDirectorRemuerationAndOtherInformatiion.BringToFront()
    End Sub

    Private Sub mnuEventOccuringAfterBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEventOccuringAfterBalanceSheet.Click
        frmNoteEventsOccuringAfterBalanceSheetDate.Show()
        frmNoteEventsOccuringAfterBalanceSheetDate.BringToFront()
    End Sub

    Private Sub mnuNotesEmployeeBenefit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesEmployeeBenefit.Click
        frmNoteEmployeeBenefits.Show()
        frmNoteEmployeeBenefits.BringToFront()
    End Sub

    Private Sub mnuNotesSegment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesSegment.Click
        FrmNotesSegmentReporting.Show()
        FrmNotesSegmentReporting.BringToFront()
    End Sub

    Private Sub mnuNotesLease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesLease.Click
        frmNoteLeases.Show()
        frmNoteLeases.BringToFront()
    End Sub

    Private Sub mnuNotesImpairment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesImpairment.Click
        frmNoteImpairmentofAssets.Show()
        frmNoteImpairmentofAssets.BringToFront()
    End Sub

    Private Sub mnuNotesGovernmentGrants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesGovernmentGrants.Click
        frmNotesGovernmentGrantsAndSubsidies.Show()
        frmNotesGovernmentGrantsAndSubsidies.BringToFront()
    End Sub

    Private Sub mnuNotesIncomeTaxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesIncomeTaxes.Click
        frmNotesIncomeTax.Show()
        frmNotesIncomeTax.BringToFront()
    End Sub

    Private Sub mnuNotesDiscontinueOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesDiscontinueOperation.Click
        frmNotesDiscontinuingOperations.Show()
        frmNotesDiscontinuingOperations.BringToFront()
    End Sub

    Private Sub mnuNotesAmalgamation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesAmalgamation.Click
        frmNoteAmalgamation.Show()
        frmNoteAmalgamation.BringToFront()
    End Sub

    Private Sub mnuNotesCashFlowStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesCashFlowStatement.Click
        FrmNotesCashFlowStatementAndBalances.Show()
        FrmNotesCashFlowStatementAndBalances.BringToFront()
    End Sub

    Private Sub mnuNotesEarningPerShare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesEarningPerShare.Click
        frmNotesEarningsPerShare.Show()
        frmNotesEarningsPerShare.BringToFront()
    End Sub

    Private Sub mnuNotesOtherProvision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesOtherProvision.Click
        frmNotesOtherProvisions.Show()
        frmNotesOtherProvisions.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the consolidated statements schedule directly. Unlike the Previous button, this path
    ''' does not check the report nature on the company index form.
    ''' </summary>
    Private Sub mnuConsolidateFinancialStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConsolidateFinancialStatement.Click
        frmNotesConsolidateFinancialStatement.Show()
        frmNotesConsolidateFinancialStatement.BringToFront()
    End Sub

    Private Sub mnuBorrowing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBorrowing.Click
        frmNotesBorrowing.Show()
        frmNotesBorrowing.BringToFront()
    End Sub

    Private Sub mnuBorrowingCost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBorrowingCost.Click
        frmNotesBorrowingCost.Show()
        frmNotesBorrowingCost.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the tangible assets schedule, which is chain position 11.
    ''' </summary>
    Private Sub mnuTangibleAssets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTangibleAssets.Click
        frmNotesTangibleAssests.Show()
        frmNotesTangibleAssests.BringToFront()
    End Sub

    Private Sub mnuNonCurrentInvestment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNonCurrentInvestment.Click
        frmNotesNonCurrentInvestment.Show()
        frmNotesNonCurrentInvestment.BringToFront()
    End Sub

    Private Sub mnuCurrentInvestment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCurrentInvestment.Click
        frmNotesCurrentInvestment.Show()
        frmNotesCurrentInvestment.BringToFront()
    End Sub

    Private Sub mnuNotesRevenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesRevenue.Click
        frmNotesRevenue.Show()
        frmNotesRevenue.BringToFront()
    End Sub

    Private Sub mnuNotesEmployeeShare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesEmployeeShare.Click
        frmNotesEmployeeShare.Show()
        frmNotesEmployeeShare.BringToFront()
    End Sub

    Private Sub mnuNotesConstructionContracts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesConstructionContracts.Click
        frmNotesConstructionContracts.Show()
        frmNotesConstructionContracts.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the financial instrument schedule. It is the last link in the Previous chain (Tag 43).
    ''' </summary>
    Private Sub mnuNotesFinancialInstrument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesFinancialInstrument.Click
        frmNoteFinancialInstrument.Show()
        frmNoteFinancialInstrument.BringToFront()
    End Sub

    Private Sub mnuNotesDisclosureRealEstate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesDisclosureRealEstate.Click
        frmNotesDisclosurespertainingtorealestate.Show()
        frmNotesDisclosurespertainingtorealestate.BringToFront()
    End Sub

    Private Sub mnuIntangibleAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIntangibleAsset.Click
        frmNoteIntangibleAssets.Show()
        frmNoteIntangibleAssets.BringToFront()
    End Sub

    Private Sub mnuSubClassificationIncomeExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubClassificationIncomeExpense.Click
        frmNotesSubClassificationIncomeExpense.Show()
        frmNotesSubClassificationIncomeExpense.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the sub-classification schedule for balance sheet items.
    ''' </summary>
    Private Sub mnuNotesSubclassification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesSubclassification.Click
        frmNotesSubclassification.Show()
        frmNotesSubclassification.BringToFront()
    End Sub

    Private Sub CompaniesAccountingStandardsRules2006ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompaniesAccountingStandardsRules2006ToolStripMenuItem.Click
        ' There is no On Error Resume Next here. If the browser executable is not found at the
        ' fixed path, the exception from Shell reaches the click event.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://www.mca.gov.in/Ministry/notification/notification_comp_Acct.html", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub FrameworkForThePreparationAndPresentationOfFinancialStatementsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrameworkForThePreparationAndPresentationOfFinancialStatementsToolStripMenuItem.Click
        ' Same unguarded Shell call as above, opening a framework PDF hosted online in a maximized
        ' browser window.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://mca.gov.in/XBRL/pdf/framework_fin_statements.pdf", AppWinStyle.MaximizedFocus)
    End Sub
#End Region

End Class
