Imports System.Data.SqlClient
Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' The schedule and cost forms' own save and load, one per kind of grid (vertical statement, list
''' grid with header, cost sub-table), against the SQL Server stand-in with a database made by
''' XBRLDatabseUpdate. Each form is shown as a user opens it, values are typed into its sheet, its
''' Save button is pressed and a new instance of the form shows them again.
''' </summary>
Public Class ExistingFormsTests
    Implements IClassFixture(Of SqlServerFixture)

    ' The stand-in whose database XBRLDatabseUpdate has made (once per fixture).
    Private Shared fixturePatched As SqlServerFixture
    Private Shared frmWindow As Form

    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            TPXBRLTests.CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("TPXBRL")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        XBRL.TPXBRL.intCompanyID = 3
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
        XBRL.TPXBRL.LoadMandatoryElement()
        ' The forms are MDI children of the main window and show its panel.
        Dim frmMain As XBRL.frmMainForm = XBRL.My.MyProject.Forms.frmMainForm
        frmMain.IsMdiContainer = True
        If frmMain.pnlMain Is Nothing Then frmMain.pnlMain = New Panel
    End Sub

    ''' <summary>
    ''' Runs a step that ends in message boxes and answers each of them with answer, as the user
    ''' would; returns how many there were.
    ''' </summary>
    Friend Shared Function Answering(ByVal stepToRun As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As Integer
        Dim intBoxes As Integer = 0
        Using tmrAnswer As New Timer With {.Interval = 50}
            AddHandler tmrAnswer.Tick, Sub()
                                           For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList
                                               If frmOpen.Modal AndAlso frmOpen.GetType.Name.Contains("MessageBox") Then
                                                   intBoxes += 1
                                                   frmOpen.DialogResult = answer
                                               End If
                                           Next
                                       End Sub
            tmrAnswer.Start()
            stepToRun()
        End Using
        Return intBoxes
    End Function

    ''' <summary>A click on a grid's button cell, handled by the form's own ButtonClicked handler.</summary>
    Private Shared Sub ClickButtonCell(ByVal frm As Form, ByVal strHandler As String, ByVal spr As FpSpread, ByVal intRow As Integer, ByVal intCol As Integer)
        frm.GetType.GetMethod(strHandler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {spr, New EditorNotifyEventArgs(intRow, intCol)})
    End Sub

    ''' <summary>
    ''' Shows a form as the menus do, as an MDI child of a shown window (the tests' main window is
    ''' never shown: its Load is the program's start).
    ''' </summary>
    Private Shared Function Opened(Of T As Form)(ByVal frm As T) As T
        If frmWindow Is Nothing Then
            frmWindow = New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1280, 1000)}
            frmWindow.Show()
        End If
        frm.MdiParent = frmWindow
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub VerticalStatementTypedSavedAndShownAgain()
        Dim frmCashFlow As XBRL.frmStmtOfCashFlowDirectMethod = Opened(New XBRL.frmStmtOfCashFlowDirectMethod)
        Dim sheet As SheetView = frmCashFlow.sprStmtOfCashFlowDirtMethod_Sheet1
        ' Load has put each row's element into its Tag and its label into the text.
        Assert.Equal("ReceiptsFromSalesOfGoodsAndRenderingOfServices", CStr(sheet.Cells(3, 0).Tag).Trim)
        sheet.Cells(3, 1).Text = "1500"
        sheet.Cells(4, 2).Text = "250"
        Dim strReceipts As String = sheet.Cells(3, 1).Text
        Assert.Equal(1, Answering(AddressOf frmCashFlow.btnSave.PerformClick))
        Assert.True(XBRL.TPXBRL.blnSaved)
        frmCashFlow.Close()

        Dim frmAgain As XBRL.frmStmtOfCashFlowDirectMethod = Opened(New XBRL.frmStmtOfCashFlowDirectMethod)
        Assert.True(frmAgain.lblFillFrom.Visible)
        Assert.Equal(strReceipts, frmAgain.sprStmtOfCashFlowDirtMethod_Sheet1.Cells(3, 1).Text)
        Assert.Equal(250.0, Val(frmAgain.sprStmtOfCashFlowDirtMethod_Sheet1.Cells(4, 2).Text))
        frmAgain.Close()
    End Sub

    <Fact>
    Public Sub ListGridWithHeaderTypedSavedAndShownAgainWithItsTransactions()
        Dim frmRelated As XBRL.frmNoteRelatedParties = Opened(New XBRL.frmNoteRelatedParties)
        ' Details of the current year's related parties (notes row 3, column 1).
        ClickButtonCell(frmRelated, "sprNotes_ButtonClicked", frmRelated.sprNotes, 3, 1)
        Assert.True(frmRelated.grpDetailsOfRelatedParty.Visible)
        frmRelated.sprRelatedParty_Sheet1.Cells(0, 0).Text = "Alpha Holdings Ltd"
        frmRelated.sprRelatedParty_Sheet1.Cells(0, 6).Text = "Holding company"
        Assert.Equal(1, Answering(AddressOf frmRelated.btnsubmit.PerformClick))
        Assert.True(XBRL.TPXBRL.blnSaved)
        ' The party's transactions (its row's column 8 button), saved under the party's row.
        ClickButtonCell(frmRelated, "sprRelatedParty_ButtonClicked", frmRelated.sprRelatedParty, 0, 8)
        Assert.True(frmRelated.grpTransactionDetails.Visible)
        frmRelated.sprTransactionDetails_Sheet1.Cells(1, 1).Text = "4200"
        Dim strPurchases As String = frmRelated.sprTransactionDetails_Sheet1.Cells(1, 1).Text
        Answering(AddressOf frmRelated.btnSaveDetailsOfTransaction.PerformClick)
        Assert.True(XBRL.TPXBRL.blnSaved)
        Answering(AddressOf frmRelated.Close, DialogResult.No)

        Dim frmAgain As XBRL.frmNoteRelatedParties = Opened(New XBRL.frmNoteRelatedParties)
        ClickButtonCell(frmAgain, "sprNotes_ButtonClicked", frmAgain.sprNotes, 3, 1)
        Assert.Equal("Alpha Holdings Ltd", frmAgain.sprRelatedParty_Sheet1.Cells(0, 0).Text)
        Assert.Equal("Holding company", frmAgain.sprRelatedParty_Sheet1.Cells(0, 6).Text)
        ClickButtonCell(frmAgain, "sprRelatedParty_ButtonClicked", frmAgain.sprRelatedParty, 0, 8)
        Assert.Equal(strPurchases, frmAgain.sprTransactionDetails_Sheet1.Cells(1, 1).Text)
        Assert.Contains("Alpha Holdings Ltd", frmAgain.sprTransactionDetails_Sheet1.ColumnHeader.Cells(0, 0).Text)
        Answering(AddressOf frmAgain.Close, DialogResult.No)
    End Sub

    <Fact>
    Public Sub PartyRowDeletedFromTheMenuKeepsTheOtherPartiesTransactions()
        Dim frmRelated As XBRL.frmNoteRelatedParties = Opened(New XBRL.frmNoteRelatedParties)
        ' The previous year's related parties (notes row 3, column 2), two parties each with a
        ' purchase.
        ClickButtonCell(frmRelated, "sprNotes_ButtonClicked", frmRelated.sprNotes, 3, 2)
        frmRelated.sprRelatedParty_Sheet1.Cells(0, 0).Text = "Gamma Traders Ltd"
        frmRelated.sprRelatedParty_Sheet1.Cells(1, 0).Text = "Delta Exports Ltd"
        Answering(AddressOf frmRelated.btnsubmit.PerformClick)
        For Each intParty As Integer In {0, 1}
            ClickButtonCell(frmRelated, "sprRelatedParty_ButtonClicked", frmRelated.sprRelatedParty, intParty, 8)
            frmRelated.sprTransactionDetails_Sheet1.Cells(1, 1).Text = ((intParty + 1) * 100).ToString
            Answering(AddressOf frmRelated.btnSaveDetailsOfTransaction.PerformClick)
            frmRelated.btnCloseDetailsOfTransaction.PerformClick()
        Next
        frmRelated.ActiveControl = frmRelated.sprRelatedParty

        ' Delete Row on the second party, answered No: the party stays.
        frmRelated.sprRelatedParty_Sheet1.SetActiveCell(1, 0)
        Answering(AddressOf frmRelated.ToolStripMenuItem1.PerformClick, DialogResult.No)
        Assert.Equal("Delta Exports Ltd", frmRelated.sprRelatedParty_Sheet1.Cells(1, 0).Text)
        ' Delete Row on the first party, answered Yes: the second party moves up with its purchase.
        frmRelated.sprRelatedParty_Sheet1.SetActiveCell(0, 0)
        Answering(AddressOf frmRelated.ToolStripMenuItem1.PerformClick, DialogResult.Yes)
        Assert.Equal("Delta Exports Ltd", frmRelated.sprRelatedParty_Sheet1.Cells(0, 0).Text)
        ClickButtonCell(frmRelated, "sprRelatedParty_ButtonClicked", frmRelated.sprRelatedParty, 0, 8)
        Assert.Equal(200.0, Val(frmRelated.sprTransactionDetails_Sheet1.Cells(1, 1).Text))
        Answering(AddressOf frmRelated.Close, DialogResult.No)
    End Sub

    <Fact>
    Public Sub SubsidiarySavedAndItsShownGuaranteesDeleted()
        Dim frmSubsidiary As XBRL.frmNoteSubsidiaryInformation = Opened(New XBRL.frmNoteSubsidiaryInformation)
        frmSubsidiary.cboSubsidary.SelectedIndex = 0
        frmSubsidiary.sprSubsidiary_Sheet1.Cells(0, 0).Text = "Omega Subsidiary Ltd"
        Assert.Equal(1, Answering(AddressOf frmSubsidiary.btnSave.PerformClick))
        ' The first subsidiary's guarantees of both kinds (its row's buttons in columns 32 and 33).
        frmSubsidiary.sprSubsidiary_Sheet1.SetActiveCell(0, 0)
        For Each intColumn As Integer In {32, 33}
            ClickButtonCell(frmSubsidiary, "sprSubsidiary_ButtonClicked", frmSubsidiary.sprSubsidiary, 0, intColumn)
            frmSubsidiary.sprGurantee_Sheet1.Cells(0, 0).Text = "Bank " & intColumn.ToString
            frmSubsidiary.sprGurantee_Sheet1.Cells(0, 2).Text = "5000"
            Assert.Equal(1, Answering(AddressOf frmSubsidiary.btnSaveGurantee.PerformClick))
        Next
        ' Delete in the panel of guarantees by the subsidiary for the company's loans.
        ClickButtonCell(frmSubsidiary, "sprSubsidiary_ButtonClicked", frmSubsidiary.sprSubsidiary, 0, 33)
        Assert.Equal("Bank 33", frmSubsidiary.sprGurantee_Sheet1.Cells(0, 0).Text)
        Answering(AddressOf frmSubsidiary.btnDeleteGurantee.PerformClick, DialogResult.Yes)
        ClickButtonCell(frmSubsidiary, "sprSubsidiary_ButtonClicked", frmSubsidiary.sprSubsidiary, 0, 33)
        Assert.Equal("", frmSubsidiary.sprGurantee_Sheet1.Cells(0, 0).Text)
        ClickButtonCell(frmSubsidiary, "sprSubsidiary_ButtonClicked", frmSubsidiary.sprSubsidiary, 0, 32)
        Assert.Equal("Bank 32", frmSubsidiary.sprGurantee_Sheet1.Cells(0, 0).Text)
        Answering(AddressOf frmSubsidiary.Close, DialogResult.No)

        Dim frmAgain As XBRL.frmNoteSubsidiaryInformation = Opened(New XBRL.frmNoteSubsidiaryInformation)
        Assert.Equal("Omega Subsidiary Ltd", frmAgain.sprSubsidiary_Sheet1.Cells(0, 0).Text)
        Answering(AddressOf frmAgain.Close, DialogResult.No)
    End Sub

    <Fact>
    Public Sub SubsidiaryRowsRemovedOrLeftBlankKeepTheLaterSubsidiarysGuarantees()
        Dim frmSubsidiary As XBRL.frmNoteSubsidiaryInformation = Opened(New XBRL.frmNoteSubsidiaryInformation)
        frmSubsidiary.cboSubsidary.SelectedIndex = 0
        ' Three subsidiaries with a blank row between the first two; a guarantee on the last.
        frmSubsidiary.sprSubsidiary_Sheet1.Cells(0, 0).Text = "Alpha Subsidiary Ltd"
        frmSubsidiary.sprSubsidiary_Sheet1.Cells(1, 0).Text = ""
        frmSubsidiary.sprSubsidiary_Sheet1.Cells(2, 0).Text = "Beta Subsidiary Ltd"
        frmSubsidiary.sprSubsidiary_Sheet1.Cells(3, 0).Text = "Gamma Subsidiary Ltd"
        frmSubsidiary.sprSubsidiary_Sheet1.SetActiveCell(3, 0)
        ClickButtonCell(frmSubsidiary, "sprSubsidiary_ButtonClicked", frmSubsidiary.sprSubsidiary, 3, 32)
        frmSubsidiary.sprGurantee_Sheet1.Cells(0, 0).Text = "Gamma Bank"
        Answering(AddressOf frmSubsidiary.btnSaveGurantee.PerformClick)
        ' Delete Row on the first subsidiary, then Save with the blank row now on top.
        frmSubsidiary.ActiveControl = frmSubsidiary.sprSubsidiary
        frmSubsidiary.sprSubsidiary_Sheet1.SetActiveCell(0, 0)
        Answering(AddressOf frmSubsidiary.ToolStripMenuItem1.PerformClick)
        Assert.Equal(1, Answering(AddressOf frmSubsidiary.btnSave.PerformClick))
        Answering(AddressOf frmSubsidiary.Close, DialogResult.No)

        Dim frmAgain As XBRL.frmNoteSubsidiaryInformation = Opened(New XBRL.frmNoteSubsidiaryInformation)
        Assert.Equal("Gamma Subsidiary Ltd", frmAgain.sprSubsidiary_Sheet1.Cells(1, 0).Text)
        frmAgain.sprSubsidiary_Sheet1.SetActiveCell(1, 0)
        ClickButtonCell(frmAgain, "sprSubsidiary_ButtonClicked", frmAgain.sprSubsidiary, 1, 32)
        Assert.Equal("Gamma Bank", frmAgain.sprGurantee_Sheet1.Cells(0, 0).Text)
        Answering(AddressOf frmAgain.Close, DialogResult.No)
    End Sub

    <Fact>
    Public Sub JointVentureDisclosureOfTheOtherYearShownWhenItsButtonIsPressed()
        Dim frmJoint As XBRL.frmNotesInvestmentsinointentures = Opened(New XBRL.frmNotesInvestmentsinointentures)
        ' The current year's significant joint ventures (notes row 14, column 1).
        ClickButtonCell(frmJoint, "sprNotes_ButtonClicked", frmJoint.sprNotes, 14, 1)
        frmJoint.sprInvestmentsInJoint_sheet1.Cells(0, 0).Text = "Jointly controlled entity"
        Assert.Equal(1, Answering(AddressOf frmJoint.btnSaveDiscloser.PerformClick))
        ' The previous year's button while the panel is open shows that year's (empty) list.
        ClickButtonCell(frmJoint, "sprNotes_ButtonClicked", frmJoint.sprNotes, 14, 2)
        Assert.Contains(XBRL.TPXBRL.strPreviousYear, frmJoint.grpDiscloser.Text)
        Assert.Equal("", frmJoint.sprInvestmentsInJoint_sheet1.Cells(0, 0).Text)
        ClickButtonCell(frmJoint, "sprNotes_ButtonClicked", frmJoint.sprNotes, 14, 1)
        Assert.Equal("Jointly controlled entity", frmJoint.sprInvestmentsInJoint_sheet1.Cells(0, 0).Text)
        Answering(AddressOf frmJoint.Close, DialogResult.No)
    End Sub

    <Fact>
    Public Sub CostSubTableTypedSavedAndShownAgain()
        Dim frmQuantity As XBRL.frmCostQuantitativeInformation = Opened(New XBRL.frmCostQuantitativeInformation)
        Dim sheet As SheetView = frmQuantity.sprProductOrActivityGroup_Sheet1
        ' Column 1 is the first product group; each row (its Tag) is a column of the sub-table.
        sheet.Cells(1, 1).Text = "Cement"
        sheet.Cells(3, 1).Text = "MT"
        Assert.Equal(1, Answering(AddressOf frmQuantity.btnSave.PerformClick))
        Assert.True(XBRL.TPXBRL.blnSaved)
        frmQuantity.Close()

        Dim frmAgain As XBRL.frmCostQuantitativeInformation = Opened(New XBRL.frmCostQuantitativeInformation)
        Assert.Equal("Cement", frmAgain.sprProductOrActivityGroup_Sheet1.Cells(1, 1).Text)
        Assert.Equal("MT", frmAgain.sprProductOrActivityGroup_Sheet1.Cells(3, 1).Text)
        frmAgain.Close()
    End Sub

    <Fact>
    Public Sub CostSubTableWithoutGroupsValidatedShowsTheTableIsMandatory()
        Dim frmQuantity As XBRL.frmCostQuantitativeInformation = Opened(New XBRL.frmCostQuantitativeInformation)
        ' The previous year has no product group saved.
        frmQuantity.cboFY.SelectedIndex = 1
        Answering(AddressOf frmQuantity.btnValidate.PerformClick)
        Dim frmFindings As XBRL.frmValidation = XBRL.My.MyProject.Forms.frmValidation
        Assert.True(frmFindings.Visible)
        Assert.StartsWith("This Table is mandatory", frmFindings.sprvalidation_Sheet1.Cells(0, 1).Text)
        frmFindings.Close()
        frmQuantity.Close()
    End Sub

    <Fact>
    Public Sub AuditorsReportTextBlockTypedInTheBoxSavedAndShownAgain()
        Dim frmAuditors As XBRL.FrmDisclosuresAuditorsReport = Opened(New XBRL.FrmDisclosuresAuditorsReport)
        frmAuditors.rtxtDisclosure.Text = "Emphasis of matter on going concern"
        Assert.Equal(1, Answering(AddressOf frmAuditors.btnSave.PerformClick))
        Assert.True(XBRL.TPXBRL.blnSaved)
        Answering(AddressOf frmAuditors.Close, DialogResult.No)

        Dim frmAgain As XBRL.FrmDisclosuresAuditorsReport = Opened(New XBRL.FrmDisclosuresAuditorsReport)
        Assert.Equal("Emphasis of matter on going concern", frmAgain.rtxtDisclosure.Text.Trim)
        Answering(AddressOf frmAgain.Close, DialogResult.No)
    End Sub

    <Fact>
    Public Sub AuditorsReportOpenOnAnotherComputerIsNotSavedOnClose()
        Dim frmAuditors As XBRL.FrmDisclosuresAuditorsReport = Opened(New XBRL.FrmDisclosuresAuditorsReport)
        frmAuditors.rtxtDisclosure.Text = "Unmodified opinion"
        Assert.Equal(1, Answering(AddressOf frmAuditors.btnSave.PerformClick))
        Answering(AddressOf frmAuditors.Close, DialogResult.No)

        ' Opened while another computer has the form open: view-only. Text typed here and a Yes to
        ' every question on closing leave that computer's data as it is.
        Dim cmdLock As New SqlCommand("Insert Into ManageXBRLForms (CompanyID, ComputerName, FormName, FormDescription) Values (3, 'ACCOUNTS-PC2', 'FrmDisclosuresAuditorsReport', 'Auditors report')", XBRL.TPXBRL.cnTpXBRL)
        cmdLock.ExecuteNonQuery()
        Dim frmViewOnly As XBRL.FrmDisclosuresAuditorsReport = Opened(New XBRL.FrmDisclosuresAuditorsReport)
        cmdLock.CommandText = "Delete From ManageXBRLForms Where ComputerName = 'ACCOUNTS-PC2'"
        cmdLock.ExecuteNonQuery()
        Assert.False(frmViewOnly.btnSave.Enabled)
        frmViewOnly.rtxtDisclosure.Focus()
        frmViewOnly.rtxtDisclosure.Text = "Qualified opinion"
        Assert.Equal(0, Answering(AddressOf frmViewOnly.Close, DialogResult.Yes))

        Dim frmAgain As XBRL.FrmDisclosuresAuditorsReport = Opened(New XBRL.FrmDisclosuresAuditorsReport)
        Assert.Equal("Unmodified opinion", frmAgain.rtxtDisclosure.Text.Trim)
        Answering(AddressOf frmAgain.Close, DialogResult.No)
    End Sub
End Class
