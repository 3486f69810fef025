' Menu handlers for the main form. Most handlers do one of two things: they start the browser on a
' document, or they show a default form instance and bring it to the front. One handler replaces
' the company and director master tables of the current-year database with copies from the
' previous-year database, then ends the application. That handler uses the shared StrSql string
' and the shared cnTpXBRL connection. The connection must already be open, because nothing here
' opens it. Shell starts the browser from a fixed Program Files path and returns without waiting
' for the page or document to load.
Imports System
Imports System.Net.Mime.MediaTypeNames
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.String
Imports System.Math
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

#Region "Menu Strip Click Events"
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the designer controls. The menu items are WithEvents fields, and the Handles clauses
    ''' below attach to them, so each item's click is wired without any code here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub GuidanceNoteOnTheRevisedScheduleVIToTheCompaniesACT1956ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuidanceNoteOnTheRevisedScheduleVIToTheCompaniesACT1956ToolStripMenuItem.Click
        ' The document address is passed as the browser's first command-line argument.
        ' vbMaximizedFocus opens the window maximized and gives it focus. There is no On Error
        ' here, so if the browser executable is missing, Shell raises an error to the caller.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://mca.gov.in/XBRL/pdf/Guidance_Note_Rev_ScheduleVI.pdf", vbMaximizedFocus)
    End Sub

    Private Sub RevisedScheduleVINotificationDated28032011ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevisedScheduleVINotificationDated28032011ToolStripMenuItem.Click
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://mca.gov.in/XBRL/pdf/Notification_Schedule_VI.pdf", vbMaximizedFocus)
    End Sub

    ''' <summary>
    ''' Copies the master index one way, from the previous-year database into the current-year one.
    ''' The steps run in a fixed order: a confirmation prompt, two read-only probes, then a delete
    ''' and insert for companies, then a delete and insert for directors. Finally End closes the
    ''' whole program.
    ''' </summary>
    Private Sub ImportMasterFromGalreRenXBRL20102011ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportMasterFromGalreRenXBRL20102011ToolStripMenuItem.Click
        ' Every failure after this point jumps to L1, whether it comes from a probe, a delete or
        ' an insert. Nothing is wrapped in a transaction, so steps that already ran stay done. For
        ' example, if the company insert fails after its delete, the current-year company table is
        ' left empty, and the user sees the same message as for a missing source.
        On Error GoTo L1
        ' This first command object is replaced before use, because each step below builds a new
        ' SqlCommand on the same connection.
        Dim CmdSql As New SqlCommand
        ' Chr(13) + Chr(10) puts the question on its own line. Only a Yes answer runs the copy. No
        ' skips the block, reaches Ext and leaves with both databases untouched.
        If MsgBox("This will delete all present Master Index and Import Master from Previous Year XBRL S/w. Make sure previous year data is present." + Chr(13) + Chr(10) + "Do you want to continue", vbYesNo) = vbYes Then
            ' The previous version's tables are read with the columns the inserts take before
            ' anything is deleted, so a missing source database, table or column fails here and
            ' the present master data stays.
            StrSql = "Select [CompanyID],[CompanyName] ,[CorporateID] ,[PAN] ,[CompanyAddrress] ,[City] ,[CompanyState] ,[Pincode],[TypeOfIndustry],[DateOfIncorporation],[EfilingID],[EfilingPassword] ,[CompanyType] ,[EmailID] From [GalreRen XBRL].[dbo].[CompanyInfo] Where 1 = 0"
            CmdSql = New SqlCommand(StrSql, cnTpXBRL)
            ' Where 1 = 0 returns no rows, so ExecuteScalar yields Nothing and the result is
            ' ignored. The call only checks that the server can compile the query against the
            ' source table and columns.
            CmdSql.ExecuteScalar()
            StrSql = "Select [CompanyID],[DIN] ,[FirstName] ,[MiddleName] ,[LastName],[FullName] ,[Designation],[DOB],[Qualification] From [GalreRen XBRL].[dbo].[Director Details] Where 1 = 0"
            CmdSql = New SqlCommand(StrSql, cnTpXBRL)
            CmdSql.ExecuteScalar()
            ' Companies are cleared and refilled before directors, so the director copy runs only
            ' after the company copy has succeeded.
            StrSql = "Delete From [GalreRen XBRL 2012].[dbo].[CompanyInfo]"
            CmdSql = New SqlCommand(StrSql, cnTpXBRL)
            ' Each Delete commits on its own before its Insert runs.
            CmdSql.ExecuteNonQuery()
            ' This copies from [GalreRen XBRL] into [GalreRen XBRL 2012] in one server-side
            ' statement, so both databases must be reachable through cnTpXBRL. The companies keep
            ' their CompanyID, so the director rows copied below stay with their companies.
            StrSql = "SET IDENTITY_INSERT [GalreRen XBRL 2012].[dbo].[CompanyInfo] ON; INSERT INTO [GalreRen XBRL 2012].[dbo].[CompanyInfo]([CompanyID],[CompanyName],[CorporateID],[PAN],[CompanyAddrress] ,[City],[CompanyState],[Pincode],[TypeOfIndustry],[DateOfIncorporation],[EfilingID],[EfilingPassword] ,[CompanyType] ,[EmailID]) Select [CompanyID],[CompanyName] ,[CorporateID] ,[PAN] ,[CompanyAddrress] ,[City] ,[CompanyState] ,[Pincode],[TypeOfIndustry],[DateOfIncorporation],[EfilingID],[EfilingPassword] ,[CompanyType] ,[EmailID] From [GalreRen XBRL].[dbo].[CompanyInfo]; SET IDENTITY_INSERT [GalreRen XBRL 2012].[dbo].[CompanyInfo] OFF"
            ' IDENTITY_INSERT ON lets the explicit CompanyID values go into the identity column.
            ' That only works because the insert names its columns. All three statements run as
            ' one batch, and the setting is turned OFF at its end so that later inserts get
            ' generated IDs again.
            CmdSql = New SqlCommand(StrSql, cnTpXBRL)
            CmdSql.ExecuteNonQuery()
            ' Removing every director row means directors deleted in the source year do not
            ' survive into the current year.
            StrSql = "Delete From [GalreRen XBRL 2012].[dbo].[Director Details]"
            CmdSql = New SqlCommand(StrSql, cnTpXBRL)
            CmdSql.ExecuteNonQuery()
            ' Director rows keep the CompanyID values they had in the source table, which the
            ' companies copied above also keep.
            StrSql = "INSERT INTO [GalreRen XBRL 2012].[dbo].[Director Details]([CompanyID],[DIN] ,[FirstName] ,[MiddleName],[LastName] ,[FullName],[Designation],[DOB],[Qualification])Select [CompanyID],[DIN] ,[FirstName] ,[MiddleName] ,[LastName],[FullName] ,[Designation],[DOB],[Qualification] From [GalreRen XBRL].[dbo].[Director Details]"
            CmdSql = New SqlCommand(StrSql, cnTpXBRL)
            CmdSql.ExecuteNonQuery()
            ' End stops the process at once, without FormClosing events or the normal shutdown of
            ' open forms. Master data already loaded on screen is not refreshed, which is why the
            ' message tells the user to reopen.
            MsgBox("Imported Successfully. It will closed the s/w. Reopen to view updated Master Index", MsgBoxStyle.Information)
            End
        End If
' Ext is the single exit point. Both the normal path and the error path reach it, including the
' case where the user answered No.
Ext:
        Exit Sub
L1:
        MsgBox("Previous Error data not found", MsgBoxStyle.Information)
        ' Resume Ext clears the error state before leaving. Without it, the pending error would
        ' stay set when the method exits through the handler.
        Resume Ext
    End Sub

#Region "*** Companies (Cost Records) Rules, 2011 MENU CLICKS ***"
    ''' <summary>
    ''' Each handler in this region uses the form's default instance. Show creates the form if it
    ''' has never been opened or was closed, and BringToFront raises it if it is already open. A
    ''' second click therefore reuses the one instance instead of opening another copy.
    ''' </summary>
    Private Sub QuantitativeInformationOfProductOrActivityGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuantitativeInformationOfProductOrActivityGroupToolStripMenuItem.Click
        frmCostQuantitativeInformation.Show()
        frmCostQuantitativeInformation.BringToFront()
    End Sub

    Private Sub OperatingRatioAnalysisOfProductOrActivityGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperatingRatioAnalysisOfProductOrActivityGroupToolStripMenuItem.Click
        frmCostOperatingRatioAnalysis.Show()
        frmCostOperatingRatioAnalysis.BringToFront()
    End Sub
    Private Sub GeneralInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneralInformationToolStripMenuItem.Click
        frmCostGeneralInformation.Show()
        frmCostGeneralInformation.BringToFront()
    End Sub

    Private Sub GeneralInformationComplianceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneralInformationComplianceToolStripMenuItem.Click
        frmComplianceGeneralInfo.Show()
        frmComplianceGeneralInfo.BringToFront()
    End Sub
    Private Sub AbridgedCostStatementOfProductOrActivityGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbridgedCostStatementOfProductOrActivityGroupToolStripMenuItem.Click
        frmCostAbridgedCostStatement.Show()
        frmCostAbridgedCostStatement.BringToFront()
    End Sub
    Private Sub AAbridgedCostStatementDetailsOfMaterialConsumedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AAbridgedCostStatementDetailsOfMaterialConsumedToolStripMenuItem.Click
        ' The form names are used as they stand. The menu item and the form it opens are tied
        ' together only by this handler, so renaming either side means editing this line.
        frmCostAbridgeCostDetaildOfMeterialConsumed.Show()
        frmCostAbridgeCostDetaildOfMeterialConsumed.BringToFront()
    End Sub
    Private Sub CAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpensesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpensesToolStripMenuItem.Click
        frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses.Show()
        frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses.BringToFront()
    End Sub
    Private Sub BAbridgedCostStatementDetailsOfUtilitiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAbridgedCostStatementDetailsOfUtilitiesToolStripMenuItem.Click
        frmCostAbridgedCostStatementDetailsOfUtilities.Show()
        frmCostAbridgedCostStatementDetailsOfUtilities.BringToFront()
    End Sub

    Private Sub CostAccountingPolicyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostAccountingPolicyToolStripMenuItem.Click
        frmCostAccountingPolicy.Show()
        frmCostAccountingPolicy.BringToFront()
    End Sub
    Private Sub AProfitReconciliationDetailsOfIncomesNotConsideredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProfitReconciliationDetailsOfIncomesNotConsideredToolStripMenuItem.Click
        frmCostProfitReconciliationDetailsOfIncomesNotConsidered.Show()
        frmCostProfitReconciliationDetailsOfIncomesNotConsidered.BringToFront()
    End Sub
    Private Sub FinancialPositionAndRatioAnalysisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinancialPositionAndRatioAnalysisToolStripMenuItem.Click
        frmCostFinancialPositionAndRatioAnalysis.Show()
        frmCostFinancialPositionAndRatioAnalysis.BringToFront()
    End Sub
    Private Sub ValueAdditionAndDistributionOfEarningsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValueAdditionAndDistributionOfEarningsToolStripMenuItem.Click
        frmCostValueAdditionAndDistributionOfEarnings.Show()
        frmCostValueAdditionAndDistributionOfEarnings.BringToFront()
    End Sub
    Private Sub RelatedPartyTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelatedPartyTransactionsToolStripMenuItem.Click
        frmCostRelatedPartyTransactions.Show()
        frmCostRelatedPartyTransactions.BringToFront()
    End Sub

    Private Sub ProfitReconciliationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfitReconciliationToolStripMenuItem.Click
        frmCostProfitReconciliation.Show()
        frmCostProfitReconciliation.BringToFront()
    End Sub
    Private Sub ReconciliationOfIndirectTaxesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReconciliationOfIndirectTaxesToolStripMenuItem.Click
        frmCostReconciliationOfIndirectTaxes.Show()
        frmCostReconciliationOfIndirectTaxes.BringToFront()
    End Sub
    Private Sub CostAuditReportFormIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostAuditReportFormIIToolStripMenuItem.Click
        frmCostAuditReportFormII.Show()
        frmCostAuditReportFormII.BringToFront()
    End Sub
    Private Sub BProfitReconciliationDetailsOfExpensesNotConsideredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProfitReconciliationDetailsOfExpensesNotConsideredToolStripMenuItem.Click
        frmCostProfitReconciliationDetailsOfExpensesNotConsidered.Show()
        frmCostProfitReconciliationDetailsOfExpensesNotConsidered.BringToFront()
    End Sub

    ''' <summary>
    ''' Like the other Cost Records handlers, this one does no data loading. Any data the form needs
    ''' comes from the form's own load code.
    ''' </summary>
    Private Sub ProductOrActivityGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductOrActivityGroupToolStripMenuItem.Click
        frmCostProductActivityGroup.Show()
        frmCostProductActivityGroup.BringToFront()
    End Sub

#End Region

#Region "Other Compliance Menu Clicks"

    ''' <summary>
    ''' The compliance handlers follow the same default-instance pattern as the cost handlers.
    ''' Clicking while the form is already open only brings it forward.
    ''' </summary>
    Private Sub QuantitativeInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuantitativeInformationToolStripMenuItem.Click
        frmComplianceQuantitativeInformation.Show()
        frmComplianceQuantitativeInformation.BringToFront()
    End Sub

    Private Sub ReconciliationStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReconciliationStatementToolStripMenuItem.Click
        frmComplianceReconciliationStatement.Show()
        frmComplianceReconciliationStatement.BringToFront()
    End Sub

    Private Sub AReconciliationStatementDetailsOfIncomesNotConsideredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AReconciliationStatementDetailsOfIncomesNotConsideredToolStripMenuItem.Click
        frmComplianceReconciliationStatementDetailsofIncomesNotConsidered.Show()
        frmComplianceReconciliationStatementDetailsofIncomesNotConsidered.BringToFront()
    End Sub

    Private Sub BReconciliationStatementDetailsOfExpensesNotConsideredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BReconciliationStatementDetailsOfExpensesNotConsideredToolStripMenuItem.Click
        frmComplianceReconciliationStatementDetailsofExpensesNotConsidered.Show()
        frmComplianceReconciliationStatementDetailsofExpensesNotConsidered.BringToFront()

    End Sub

    ''' <summary>
    ''' Any state typed into an open default instance is kept between clicks, because that instance
    ''' is reused rather than recreated.
    ''' </summary>
    Private Sub ComplianceReportFormBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComplianceReportFormBToolStripMenuItem.Click
        frmComplianceReportFormB.Show()
        frmComplianceReportFormB.BringToFront()
    End Sub

#End Region


    ''' <summary>
    ''' On Error Resume Next means a failed browser launch is dropped silently, with no message. The
    ''' download address is fixed in the code, with %20 standing in for the spaces in the file name.
    ''' </summary>
    Private Sub DownloadGalreRenXBRLCostAuditExcelTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadGalreRenXBRLCostAuditExcelTemplateToolStripMenuItem.Click
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://www.updates-server.example/Updates/GalreRen%20XBRL-CostAudit%20Excel%20Templates.xls", vbMaximizedFocus)
    End Sub

    Private Sub ImportDataFromExcelFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDataFromExcelFileToolStripMenuItem.Click
        frmFillFromExcelFile.Show()
        frmFillFromExcelFile.BringToFront()
    End Sub
    ''' <summary>
    ''' This item and the one above open two different import forms. This one shows the cost
    ''' template importer and the one above shows the general Excel importer.
    ''' </summary>
    Private Sub ImportDataFromCostTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDataFromCostTemplate.Click
        frmImportFromExcellXBRLCOST.Show()
        frmImportFromExcellXBRLCOST.BringToFront()
    End Sub
    ''' <summary>
    ''' Three separate menu items, this handler and the next two, all open the same
    ''' instance-document form. A click from any of them brings forward the one window that is
    ''' already open.
    ''' </summary>
    Private Sub GenerateInstanceDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateInstanceDocumentToolStripMenuItem.Click
        frmGenerateInstanceDocumentCost.Show()
        frmGenerateInstanceDocumentCost.BringToFront()
    End Sub

    ''' <summary>
    ''' This handler matches the one above, so both menu entries end up showing the same form
    ''' instance.
    ''' </summary>
    Private Sub GenerateInstanceDocumentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateInstanceDocumentToolStripMenuItem1.Click
        frmGenerateInstanceDocumentCost.Show()
        frmGenerateInstanceDocumentCost.BringToFront()
    End Sub

    ''' <summary>
    ''' This is the third entry point to the same form. Any change to how the instance document is
    ''' opened has to be made in all three handlers.
    ''' </summary>
    Private Sub GenerateCostAuditAndComplianceInstanceDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateCostAuditAndComplianceInstanceDocumentToolStripMenuItem.Click
        frmGenerateInstanceDocumentCost.Show()
        frmGenerateInstanceDocumentCost.BringToFront()
    End Sub

    Private Sub FindProductActivityGroupCodeForCostComplianceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindProductActivityGroupCodeForCostComplianceToolStripMenuItem.Click
        frmFindProductOrActivityDetails.Show()
        frmFindProductOrActivityDetails.BringToFront()
    End Sub

    Private Sub FilingManualForCostingTaxonomyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilingManualForCostingTaxonomyToolStripMenuItem.Click
        ' The browser path and the address are concatenated with one space between them. That
        ' space is what makes the address the first argument when Shell splits the command line.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE " + "http://mca.gov.in/Ministry/pdf/XBRL_Filing_manual_Costing_1.0.pdf", vbMaximizedFocus)
    End Sub

    Private Sub XBRLEFormsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XBRLEFormsToolStripMenuItem.Click

    End Sub

    Private Sub FormIXBRLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormIXBRLToolStripMenuItem.Click
        On Error Resume Next
        ' StartupPath is the folder the program was started from, and the doubled quotes wrap the
        ' whole file path. For example, with StartupPath C:\My Apps\X the browser receives "C:\My
        ' Apps\X\1142-FormIXBRL.pdf" as a single argument, and the space does not split it.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ + Windows.Forms.Application.StartupPath + "\1142-FormIXBRL.pdf""", vbMaximizedFocus)
    End Sub

    Private Sub FormIXBRLHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormIXBRLHelpToolStripMenuItem.Click
        On Error Resume Next
        ' The help PDF is expected next to the executable, just like the form PDF. If it is
        ' missing, the browser opens with a bad path, and no error reaches this code.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ + Windows.Forms.Application.StartupPath + "\1142-FormIXBRL_help.pdf""", vbMaximizedFocus)
    End Sub

    Private Sub FormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormToolStripMenuItem.Click
        On Error Resume Next
        ' The menu item name does not match its file: this item opens the 1143 form PDF, not the
        ' 1142 one.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ + Windows.Forms.Application.StartupPath + "\1143-FormAXBRL.pdf""", vbMaximizedFocus)
    End Sub

    Private Sub FormAXBRLHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormAXBRLHelpToolStripMenuItem.Click
        On Error Resume Next
        ' On Error Resume Next hides a failed launch here, just as in the other local-PDF
        ' handlers.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE """ + Windows.Forms.Application.StartupPath + "\1143-FormAXBRL_help.pdf""", vbMaximizedFocus)
    End Sub

    Private Sub FindAuditorNameFromMemberShipNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindAuditorNameFromMemberShipNoToolStripMenuItem.Click
        On Error Resume Next
        ' The lookup page is addressed by a fixed numeric host. If that host moves, only this
        ' string needs to change.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://220.225.242.179/locm.asp", vbMaximizedFocus)
    End Sub

End Class

#End Region
