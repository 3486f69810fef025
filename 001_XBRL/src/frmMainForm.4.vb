' Menu and picture-button handlers of the main MDI form that open the statement, note, disclosure,
' setting, help and import forms. Most handlers call Show and then BringToFront on a form's
' default instance, so a form that is already open is raised rather than opened twice. The Next
' picture walks a fixed chain of schedules. It reads the active child's Tag as a step number,
' closes the form for that step and opens the following one, and after the last step it returns to
' the company index. The Home picture and that final Next step both show the company index and
' hide pnlMain. Next can also advance the form selector on frmFillFromExcelFile when that form is
' visible.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.Runtime.CompilerServices
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    Private Sub mnuCashFlowDirect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashFlowDirect.Click
        ' Show on a form that is already visible leaves it as it is, so BringToFront is the call
        ' that lifts it above the other MDI children.
        frmStmtOfCashFlowDirectMethod.Show()
        frmStmtOfCashFlowDirectMethod.BringToFront()
    End Sub

    Private Sub mnuCashFlowIndirect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashFlowIndirect.Click
        frmCashFlowStatementIndirectMethod.Show()
        frmCashFlowStatementIndirectMethod.BringToFront()
    End Sub

    Private Sub mnuShareCapital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShareCapital.Click
        frmShareCapital.Show()
        frmShareCapital.BringToFront()
    End Sub

    Private Sub ScheduleReservesAndSurplusSummaryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmNotesReservesAndSurplus.Show()
        frmNotesReservesAndSurplus.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the same reserves-and-surplus form as the handler above, but this one is bound to
    ''' mnuReserveAndSurplus through its Handles clause.
    ''' </summary>
    Private Sub mnuReserveAndSurplus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReserveAndSurplus.Click
        frmNotesReservesAndSurplus.Show()
        frmNotesReservesAndSurplus.BringToFront()
    End Sub

    ''' <summary>
    ''' Bound to mnuNotesSubsidiaryInformation. Unlike the subsidiary handler further down, this
    ''' path opens the form without checking intNatureOfReport.
    ''' </summary>
    Private Sub ScheduleMiscellaneousExpenditureNotWrittenOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesSubsidiaryInformation.Click
        frmNoteSubsidiaryInformation.Show()
        frmNoteSubsidiaryInformation.BringToFront()
    End Sub

    Private Sub DisclosuresAuditorsReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmDisclosuresAuditorsReport.Show()
        FrmDisclosuresAuditorsReport.BringToFront()
    End Sub

    Private Sub DisclosuresDirectorsReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmDisclosuresDirectorsReport.Show()
        FrmDisclosuresDirectorsReport.BringToFront()
    End Sub

    Private Sub NotesRelatedPartiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmNoteRelatedParties.Show()
        frmNoteRelatedParties.BringToFront()
    End Sub

    Private Sub NotesSubsidiaryInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any nonzero intNatureOfReport blocks the form with a message, and only zero lets it
        ' open. For example, 1 shows the "Consolidated" notice and nothing opens.
        If intNatureOfReport <> 0 Then
            MsgBox("This is not applicable if Nature of Report is Consolidated", MsgBoxStyle.Information)
        Else
            frmNoteSubsidiaryInformation.Show()
            frmNoteSubsidiaryInformation.BringToFront()
        End If
    End Sub

    Private Sub NotesInvestmentsInAssociatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmNoteInvestmentsinAssociates.Show()
        frmNoteInvestmentsinAssociates.BringToFront()
    End Sub

    Private Sub NotesInvestmentsInJointventuresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmNotesInvestmentsinointentures.Show()
        frmNotesInvestmentsinointentures.BringToFront()
    End Sub

    Private Sub AdditionalDetailsIncomeStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdditionalDetailsIncomeStatementToolStripMenuItem.Click
        frmAdditionalDetIncomeTaxStmt.Show()
        frmAdditionalDetIncomeTaxStmt.BringToFront()
    End Sub

    Private Sub NotesForeignExchangeTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmNoteForeignExchangeTransaction.Show()
        frmNoteForeignExchangeTransaction.BringToFront()
    End Sub

    Private Sub NotesDirectorsRemunerationAndOtherInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Uses the same gate as the subsidiary note: a nonzero intNatureOfReport refuses the
        ' director remuneration form, and zero opens it.
        If intNatureOfReport <> 0 Then
            MsgBox("This is not applicable if Nature of Report is Consolidated", MsgBoxStyle.Information)
        Else
            FrmNotesDirectorRemuerationAndOtherInformatiion.Show()
            FrmNotesDirectorRemuerationAndOtherInformatiion.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Bound to mnuDisclosureAccountingPolicies. It opens the changes-in-accounting-policies note,
    ''' which is also step 26 of the Next chain.
    ''' </summary>
    Private Sub NotesAccountingPoliciesAndBasisOfPresentationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisclosureAccountingPolicies.Click
        frmNoteChangesInAccountingPolicies.Show()
        frmNoteChangesInAccountingPolicies.BringToFront()
    End Sub

    Private Sub ServerSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerSettingToolStripMenuItem.Click
        frmApplicationSetting.Show()
        frmApplicationSetting.BringToFront()
    End Sub

    Private Sub ApplicabilityOfScheduleNotesDisclosureToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplicabilityOfScheduleNotesDisclosureToolStripMenuItem1.Click
        frmScheduleApplicability.Show()
        frmScheduleApplicability.BringToFront()
    End Sub

    Private Sub GalreRenXBRLUserGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GalreRenXBRLUserGuideToolStripMenuItem.Click, TaxProXBRLUserGuideToolStripMenuItem.Click
        ' Serves both user-guide menu items. It starts the browser at a fixed install path and
        ' passes the PDF from the application folder, quoted because the file name contains
        ' spaces.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ & Application.StartupPath & "\GalreRen XBRL User Guide.pdf""", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' End stops the process at once without raising FormClosing or FormClosed on the open forms,
    ''' so any work done in those events is skipped.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub CreateXBRLInstanceDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateXBRLInstanceDocumentToolStripMenuItem.Click
        ' ShowDialog blocks until the dialog closes, so BringToFront runs only afterwards, on a
        ' form that is no longer shown.
        frmGenerateInstanceDocument.ShowDialog()
        frmGenerateInstanceDocument.BringToFront()
    End Sub

    Private Sub OnlineUpdateGalreRenXBRLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineUpdateGalreRenXBRLToolStripMenuItem.Click, OnlineUpdateTaxProXBRLToolStripMenuItem.Click
        If strMajor = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major.ToString And strMinor = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor.ToString And strRevision = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Revision.ToString Then
            MsgBox("You are running the updated version of GalreRen XBRL Version : " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Revision.ToString, MsgBoxStyle.Information)
        Else
            ' The prompt fires on any mismatch, whichever side is higher, and opens the browser
            ' only when the user answers Yes.
            If MsgBox("Update version " & strMajor & "." & strMinor & "." & strRevision & " of GalreRen XBRL is available on website. Do you want to download the updated version?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' strUpdateLink is appended to the command line without quotes, so the link is
                ' passed as given.
                Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE " & strUpdateLink, AppWinStyle.MaximizedFocus)
            End If
        End If
    End Sub
    Private Sub GalreRenXBRLExcelTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GalreRenXBRLExcelTemplateToolStripMenuItem.Click, TaxProXBRLExcelTemplateToolStripMenuItem.Click
        ' Serves both template menu items. Explorer hands the workbook to whatever program is
        ' registered for .xls files.
        Shell("EXPLORER.EXE """ & Application.StartupPath & "\GalreRen XBRL Excel Templates.xls""", AppWinStyle.MaximizedFocus)
    End Sub
    Private Sub ImportDataFromExcelTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDataFromExcelTemplateToolStripMenuItem.Click
        frmImportFromExcell.Show()
        frmImportFromExcell.BringToFront()
    End Sub
    Private Sub AppeareanceSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppeareanceSettingToolStripMenuItem.Click
        ' Modal like the instance-document dialog, so BringToFront here also runs only after the
        ' dialog has closed.
        frmColorSetting.ShowDialog()
        frmColorSetting.BringToFront()
    End Sub

#Region " Code for Picture "

    Private Sub picHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHome.Click
        ' MdiChildren returns an array snapshot, so closing children inside this loop does not
        ' disturb the iteration. The company index is matched by Name and is the only child kept
        ' open.
        For Each child As Form In Me.MdiChildren
            If child.Name <> "frmCompanyIndex" Then
                child.Close()
            End If
        Next
        frmCompanyIndex.Show()
        frmCompanyIndex.BringToFront()
        ' Hiding pnlMain leaves the company index as the home view. Step 43 of Next does the same.
        pnlMain.Visible = False
    End Sub

    Private Sub picNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.Click
        ' When the Excel fill form is visible and its balance-sheet checkbox is ticked, Next also
        ' moves CmbForms one entry forward, except at index 42, where it stops.
        If frmFillFromExcelFile.Visible = True And frmFillFromExcelFile.CmbForms.SelectedIndex <> 42 Then
            If frmFillFromExcelFile.ChkBalanceSheetAndPL.Checked = True Then
                frmFillFromExcelFile.CmbForms.SelectedIndex = frmFillFromExcelFile.CmbForms.SelectedIndex + 1
            End If

        End If

        ' This check runs after the one above, so with both boxes ticked the index can move twice.
        ' From 5 it goes to 6 and then 7, and the cost-audit check stops only at index 22.
        If frmFillFromExcelFile.Visible = True And frmFillFromExcelFile.CmbForms.SelectedIndex <> 22 Then
            If frmFillFromExcelFile.chkCostAuditAndCR.Checked = True Then
                frmFillFromExcelFile.CmbForms.SelectedIndex = frmFillFromExcelFile.CmbForms.SelectedIndex + 1
            End If
        End If

        ' The active MDI child's Tag holds its step number in the Next walk. A Tag of Nothing
        ' compares equal to "" here, so an untagged child, or none, makes Next do nothing.
        If Me.ActiveMdiChild IsNot Nothing AndAlso Me.ActiveMdiChild.Tag <> "" Then
            ' Val reads a leading number and returns 0 for text that does not start with digits. A
            ' Tag of "7" gives step 7, while "abc" gives 0 and falls through to Case Else.
            Dim intTag As Double = Val(Me.ActiveMdiChild.Tag)
            ' Each case closes the form that owns that step and opens the next one. The chain
            ' works only if every form's Tag equals its position here; a wrong Tag closes one form
            ' and opens a form that does not follow the current one.
            Select Case intTag
                Case 1
                    ' Closing disposes the default instance, so the next reference to
                    ' frmBalanceSheet builds a fresh form rather than reopening the old one.
                    frmBalanceSheet.Close()
                    frmStmtOfCashFlowDirectMethod.Show()
                    frmStmtOfCashFlowDirectMethod.BringToFront()
                Case 2
                    frmStmtOfCashFlowDirectMethod.Close()
                    frmCashFlowStatementIndirectMethod.Show()
                    frmCashFlowStatementIndirectMethod.BringToFront()
                Case 3
                    frmCashFlowStatementIndirectMethod.Close()
                    frmShareCapital.Show()
                    frmShareCapital.BringToFront()
                Case 4
                    frmShareCapital.Close()
                    frmNotesReservesAndSurplus.Show()
                    frmNotesReservesAndSurplus.BringToFront()
                Case 5
                    frmNotesReservesAndSurplus.Close()
                    frmNotesBorrowing.Show()
                    frmNotesBorrowing.BringToFront()
                Case 6
                    frmNotesBorrowing.Close()
                    frmNotesNonCurrentInvestment.Show()
                    frmNotesNonCurrentInvestment.BringToFront()
                Case 7
                    frmNotesNonCurrentInvestment.Close()
                    frmNotesCurrentInvestment.Show()
                    frmNotesCurrentInvestment.BringToFront()

                Case 8
                    frmNotesCurrentInvestment.Close()
                    frmNotesSubclassification.Show()
                    frmNotesSubclassification.BringToFront()
                Case 9
                    frmNotesSubclassification.Close()
                    frmAddtInfoRegToBalSht.Show()
                    frmAddtInfoRegToBalSht.BringToFront()
                Case 10
                    frmAddtInfoRegToBalSht.Close()
                    frmNotesTangibleAssests.Show()
                    frmNotesTangibleAssests.BringToFront()
                Case 11
                    frmNotesTangibleAssests.Close()
                    frmNoteIntangibleAssets.Show()
                    frmNoteIntangibleAssets.BringToFront()
                Case 12
                    frmNoteIntangibleAssets.Close()
                    frmNoteRelatedParties.Show()
                    frmNoteRelatedParties.BringToFront()
                Case 13
                    frmNoteRelatedParties.Close()
                    frmNoteInvestmentsinAssociates.Show()
                    frmNoteInvestmentsinAssociates.BringToFront()
                Case 14
                    frmNoteInvestmentsinAssociates.Close()
                    frmNotesInvestmentsinointentures.Show()
                    frmNotesInvestmentsinointentures.BringToFront()
                Case 15
                    'IF NOTURE OF REPORT IS STANDALONE THEN REDIRECT TO NEXT FORM
                    frmNotesInvestmentsinointentures.Close()
                    ' The branch is chosen by the text of cboNatureOfReport on the company index,
                    ' not by intNatureOfReport. Text other than "Consolidated" or "Standalone"
                    ' only closes the joint-ventures form, and nothing new opens.
                    If frmCompanyIndex.GroupBox4.Controls("cboNatureOfReport").Text = "Consolidated" Then
                        frmNotesConsolidateFinancialStatement.Show()
                        frmNotesConsolidateFinancialStatement.BringToFront()
                    ElseIf frmCompanyIndex.GroupBox4.Controls("cboNatureOfReport").Text = "Standalone" Then
                        MsgBox("Schedule Not Applicable : [202600] Notes - Consolidated financial statements,To Get Visible - Change the Value for 'Nature Of Report' - from 'Company Index Form', for Now Moving to Next Schedule!!!")
                        ' For standalone reports the consolidated step is skipped, so Next lands
                        ' on the subsidiary note, the same form that step 16 opens.
                        frmNotesConsolidateFinancialStatement.Close()
                        frmNoteSubsidiaryInformation.Show()
                        frmNoteSubsidiaryInformation.BringToFront()
                    End If
                Case 16
                    ' Reached only when the consolidated-statements form is active; it carries on
                    ' to the subsidiary note like the standalone branch of step 15.
                    frmNotesConsolidateFinancialStatement.Close()
                    frmNoteSubsidiaryInformation.Show()
                    frmNoteSubsidiaryInformation.BringToFront()
                Case 17
                    frmNoteSubsidiaryInformation.Close()
                    FrmDisclosuresAuditorsReport.Show()
                    FrmDisclosuresAuditorsReport.BringToFront()
                Case 18
                    FrmDisclosuresAuditorsReport.Close()
                    FrmDisclosuresDirectorsReport.Show()
                    FrmDisclosuresDirectorsReport.BringToFront()
                Case 19
                    FrmDisclosuresDirectorsReport.Close()
                    ' After the disclosure forms, the chain switches from the balance-sheet
                    ' schedules to the income statement and its notes.
                    frmIncomeStatementMain.Show()
                    frmIncomeStatementMain.BringToFront()
                Case 20
                    frmIncomeStatementMain.Close()
                    frmNoteForeignExchangeTransaction.Show()
                    frmNoteForeignExchangeTransaction.BringToFront()
                Case 21
                    frmNoteForeignExchangeTransaction.Close()
                    frmNotesRevenue.Show()
                    frmNotesRevenue.BringToFront()

                Case 22
                    frmNotesRevenue.Close()
                    frmNotesSubClassificationIncomeExpense.Show()
                    frmNotesSubClassificationIncomeExpense.BringToFront()
                Case 23
                    frmNotesSubClassificationIncomeExpense.Close()
                    frmAdditionalDetIncomeTaxStmt.Show()
                    frmAdditionalDetIncomeTaxStmt.BringToFront()
                Case 24
                    frmAdditionalDetIncomeTaxStmt.Close()
                    FrmNotesDirectorRemuerationAndOtherInformatiion.Show()
                    FrmNotesDirectorRemuerationAndOtherInformatiion.BringToFront()
                Case 25
                    FrmNotesDirectorRemuerationAndOtherInformatiion.Close()
                    frmNoteChangesInAccountingPolicies.Show()
                    frmNoteChangesInAccountingPolicies.BringToFront()
                Case 26
                    frmNoteChangesInAccountingPolicies.Close()
                    frmNoteEventsOccuringAfterBalanceSheetDate.Show()
                    frmNoteEventsOccuringAfterBalanceSheetDate.BringToFront()
                Case 27
                    frmNoteEventsOccuringAfterBalanceSheetDate.Close()
                    frmNoteEmployeeBenefits.Show()
                    frmNoteEmployeeBenefits.BringToFront()
                Case 28
                    frmNoteEmployeeBenefits.Close()
                    FrmNotesSegmentReporting.Show()
                    FrmNotesSegmentReporting.BringToFront()
                Case 29
                    FrmNotesSegmentReporting.Close()
                    frmNoteLeases.Show()
                    frmNoteLeases.BringToFront()
                Case 30
                    frmNoteLeases.Close()
                    frmNoteImpairmentofAssets.Show()
                    frmNoteImpairmentofAssets.BringToFront()
                Case 31
                    frmNoteImpairmentofAssets.Close()
                    frmNotesGovernmentGrantsAndSubsidies.Show()
                    frmNotesGovernmentGrantsAndSubsidies.BringToFront()

                Case 32
                    frmNotesGovernmentGrantsAndSubsidies.Close()
                    frmNotesBorrowingCost.Show()
                    frmNotesBorrowingCost.BringToFront()
                Case 33
                    frmNotesBorrowingCost.Close()
                    frmNotesIncomeTax.Show()
                    frmNotesIncomeTax.BringToFront()
                Case 34
                    frmNotesIncomeTax.Close()
                    frmNotesDiscontinuingOperations.Show()
                    frmNotesDiscontinuingOperations.BringToFront()
                Case 35
                    frmNotesDiscontinuingOperations.Close()
                    frmNotesOtherProvisions.Show()
                    frmNotesOtherProvisions.BringToFront()
                Case 36
                    frmNotesOtherProvisions.Close()
                    frmNoteAmalgamation.Show()
                    frmNoteAmalgamation.BringToFront()
                Case 37
                    frmNoteAmalgamation.Close()
                    FrmNotesCashFlowStatementAndBalances.Show()
                    FrmNotesCashFlowStatementAndBalances.BringToFront()
                Case 38
                    FrmNotesCashFlowStatementAndBalances.Close()
                    frmNotesConstructionContracts.Show()
                    frmNotesConstructionContracts.BringToFront()
                Case 39
                    frmNotesConstructionContracts.Close()
                    frmNotesEarningsPerShare.Show()
                    frmNotesEarningsPerShare.BringToFront()
                Case 40
                    frmNotesEarningsPerShare.Close()
                    frmNotesEmployeeShare.Show()
                    frmNotesEmployeeShare.BringToFront()
                Case 41
                    frmNotesEmployeeShare.Close()
                    frmNotesDisclosurespertainingtorealestate.Show()
                    frmNotesDisclosurespertainingtorealestate.BringToFront()
                Case 42
                    frmNotesDisclosurespertainingtorealestate.Close()
                    frmNoteFinancialInstrument.Show()
                    frmNoteFinancialInstrument.BringToFront()
                Case 43
                    frmNoteFinancialInstrument.Close()
                    ' Step 43 ends the chain: the financial-instrument note closes and control
                    ' returns to the company index, matching the Home picture.
                    frmCompanyIndex.Show()
                    frmCompanyIndex.BringToFront()
                    ' Only the panel is hidden here. Any other MDI children that are still open
                    ' stay open, whereas Home closes them.
                    Me.pnlMain.Visible = False

                Case Else
                    ' Any Tag value with no matching case starts the chain at the balance sheet.
                    ' That includes 0 from non-numeric text and numbers such as 44 or 2.5.
                    frmBalanceSheet.Show()
                    frmBalanceSheet.BringToFront()
            End Select
        End If
    End Sub
#End Region

End Class
