' Edits one grid of rows per year detail picked in cboFY, loading and saving them through shared
' helpers against the details table keyed by company, FY, report type and year detail. Load claims
' the form through setFormStatus, or makes it read-only when GetFormStatus reports it open
' elsewhere, and FormClosing calls deleteFormStatus. The grid's Change, EditChange and
' ComboCloseUp events set blnDataChange, a successful save clears it, and closing reads it to
' offer a save. Choosing a product in column 0 looks up its group code for column 1. Validate
' reruns shared validation on the sheet and shows the results form.
Imports System.Data.SqlClient
Public Class frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses
    ''' <summary>
    ''' Dirty flag shared by the grid events, btnSave_Click and FormClosing; it starts False, so an
    ''' untouched form closes without a prompt.
    ''' </summary>
    Dim blnDataChange As Boolean
    ''' <summary>
    ''' The shared helper gets the sheet, the selected year detail, the table name and 2, and
    ''' reports its outcome through the shared blnSaved flag rather than a return value.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo L1
        ''Save Spread Data
        SaveHoriZontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfIndustrySpecificOperatingExpensesDetails]", 2)
        ' The flag is cleared only on success, so a failed save still leads to a prompt on
        ' closing.
        If blnSaved Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If
L0:
        Exit Sub
L1:
        ' On error neither message box appears and blnDataChange keeps its value.
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses_ btnSave_Click")
        Resume L0
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo L1
        ''Delete Data
        If MsgBox("Do you want to delete All Data saved in the form?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The shared connection is replaced and reopened when closed or broken; an open
            ' connection is reused as is.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            'Database Code
            StrSql = "Delete From [Cost - AbridgedCostStatementDetailsOfIndustrySpecificOperatingExpensesDetails] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail"
            Dim cmdCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses As SqlCommand = New SqlCommand(StrSql, cnTpXBRL)
            cmdCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses.Parameters.AddWithValue("@FY", strFY)
            cmdCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmdCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses.Parameters.AddWithValue("@YearDetail", cboFY.Text)
            cmdCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses.ExecuteNonQuery()
            cmdCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses = Nothing
            ' Clears cell data across the whole sheet so the grid matches the now empty table for
            ' this year detail.
            sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            ' The label marked that the grid came from saved data, which no longer holds.
            lblFillFrom.Visible = False
        End If

L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses - btnDelete_Click")
        Resume L0
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Opens the form as a child window inside frmMainForm.
        Me.MdiParent = frmMainForm
    End Sub
    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' The title uses the shared strFY, not the year detail chosen in cboFY.
        PrintSpreadSheet(sprAbridgedCost, Me.Text + "For F.Y." + strFY, "GalreRen XBRL")
    End Sub

    Private Sub frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Save is disabled when another user holds the form, so read-only copies never prompt;
        ' answering No does not cancel closing.
        If blnDataChange AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
            End If
        End If
        ' Called on every close, pairing with setFormStatus in Load.
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub cboFY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFY.SelectedIndexChanged
        ''Load Spread
        sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
        LoadHorizontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfIndustrySpecificOperatingExpensesDetails]", 2)
        ' The shared blnLoadFromSave flag, set by the load helper, decides whether lblFillFrom is
        ' shown.
        If blnLoadFromSave = True Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
    End Sub

    Private Sub frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo L1
        frmMainForm.pnlMain.Visible = True
        lblFormName.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New System.Drawing.Point(0, lblstatus.Location.Y)
        Dim iRetVal As Integer
        ' Background comes from the shared RGB globals, and the grid's gray area is matched to it.
        Me.BackColor = Color.FromArgb(CByte(intRed), CByte(intGreen), CByte(intBlue))
        sprAbridgedCost_Sheet1.GrayAreaBackColor = Me.BackColor
        Dim Source As String = ""
        iRetVal = -1
        ' 0 adds Standalone and 1 adds Consolidated; any other value leaves the caption as
        ' designed.
        If intNatureOfReport = 0 Then
            Me.lblFormName.Text = Me.lblFormName.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            Me.lblFormName.Text = Me.lblFormName.Text & " ( Consolidated )"
        End If
        ' When another user already has the form, save, delete and the grid are disabled and
        ' UserCompName is shown; otherwise this instance registers itself.
        If GetFormStatus(Me.Name) = True Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
            sprAbridgedCost.Enabled = False
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
            sprAbridgedCost.Enabled = True
        End If

        ' Selecting the first entry before loading makes cboFY.Text a real year detail for the
        ' load call.
        cboFY.SelectedIndex = 0

        ''Load Spread
        sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
        LoadHorizontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfIndustrySpecificOperatingExpensesDetails]", 2)
        If blnLoadFromSave = True Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses_Load")
        ' After a load failure save and delete are disabled, so a partly loaded grid cannot be
        ' written or deleted.
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume L0
    End Sub

    Private Sub sprAbridgedCost_Advance(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprAbridgedCost.Advance
        ' Moving forward past the last cell adds one row so entry can continue downward.
        If e.AdvanceNext Then
            sprAbridgedCost_Sheet1.RowCount = sprAbridgedCost_Sheet1.RowCount + 1
        End If
    End Sub

    Private Sub sprAbridgedCost_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAbridgedCost.CellDoubleClick
        Dim blnBlank As Boolean
        Dim i As Integer = 0
        ' Counts cells in the active row, within the first NonEmptyColumnCount columns, that are
        ' empty or "0.000"; with 4 such columns holding "", "0.000", "", "" the count is 4, equal
        ' to NonEmptyColumnCount, so the row is blank.
        For lngCounter As Integer = 0 To sprAbridgedCost_Sheet1.NonEmptyColumnCount - 1
            If sprAbridgedCost_Sheet1.Cells(sprAbridgedCost_Sheet1.ActiveRowIndex, lngCounter).Text = "" Or sprAbridgedCost_Sheet1.Cells(sprAbridgedCost_Sheet1.ActiveRowIndex, lngCounter).Text = "0.000" Then
                i = i + 1
            End If
        Next
        If i = sprAbridgedCost_Sheet1.NonEmptyColumnCount Then
            MsgBox("If Any Previous Row is Blank Completely, Then Data Entered After Such Row Does Not Save Successfully", MsgBoxStyle.Critical)
            blnBlank = True
        Else
            blnBlank = False
        End If
        ' Excel import is offered only on a fully blank row, while the sheet has at most 12 rows,
        ' and never from column 0.
        If blnBlank = True And sprAbridgedCost_Sheet1.RowCount <= 12 Then
            If e.Column <> 0 Then
                LoadExcelData(sprAbridgedCost_Sheet1, e.Row, e.Column)
            End If
        End If
    End Sub

    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        ' An empty sheet is refused before anything on the validation form is touched.
        If sprAbridgedCost_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        If blnValidateData Then
            ' Column 5 of the active validation row gives both the column to recolour and the
            ' colour; with row 7 in column 4 and 3 in column 5, cell (7, 3) of ActiveSheet turns
            ' PeachPuff, 5 gives LightCyan, anything else White.
            Select Case frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value
                Case 1, 3
                    ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.PeachPuff
                Case 5
                    ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.LightCyan
                Case Else
                    ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.White
            End Select
        End If
        ' The results form is closed, refilled by ValidateCostAuditReport, then shown on top
        ' again.
        frmValidation.Close()
        ValidateCostAuditReport(sprAbridgedCost_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Rows are removed only when the grid has focus, so the menu item does nothing from other
        ' controls.
        If Me.ActiveControl.Equals(sprAbridgedCost) Then
            sprAbridgedCost_Sheet1.ActiveRow.Remove()
        End If
    End Sub

    Private Sub sprAbridgedCost_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles sprAbridgedCost.Change
        blnDataChange = True
    End Sub

    Private Sub sprAbridgedCost_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprAbridgedCost.EditChange
        blnDataChange = True
    End Sub

    Private Sub sprAbridgedCost_ComboCloseUp(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprAbridgedCost.ComboCloseUp
        On Error GoTo L1
        blnDataChange = True
        ' Only a change in column 0, the product name, triggers the group code lookup.
        If e.Column = 0 Then
            Dim da As SqlDataAdapter
            Dim DsFind As DataSet = New DataSet()
            Dim DtPer23C As DataTable = New DataTable()
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            ' The trimmed cell text is passed to LIKE without added wildcards, so a match needs
            ' the whole name unless the text itself holds wildcard characters.
            StrSql = "Select GroupCode,NameOfProduct,CETA From [Cost - ProductOrActivityGroupFindAnnexure] Where NameOfProduct Like @NameOfProduct"
            da = New SqlDataAdapter(StrSql, cnTpXBRL)
            da.SelectCommand.Parameters.AddWithValue("@NameOfProduct", sprAbridgedCost_Sheet1.Cells(e.Row, 0).Text.Trim())
            DsFind.Clear()
            DtPer23C.Clear()
            da.Fill(DsFind, "Find")
            DtPer23C = DsFind.Tables("Find")
            ' Each match overwrites column 1, so with several matches the GroupCode of the last
            ' returned row remains.
            For lngCounter As Integer = 0 To DtPer23C.Rows.Count - 1
                sprAbridgedCost_Sheet1.Cells(e.Row, 1).Text = DtPer23C.Rows(lngCounter).Item("GroupCode")
            Next
            ' No match clears column 1 so a code from an earlier product is not kept.
            If DtPer23C.Rows.Count = 0 Then
                sprAbridgedCost_Sheet1.Cells(e.Row, 1).Text = ""
            End If
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfIndustrySpecificOperatingExpenses_sprAbridgedCost_ComboCloseUp")
        Resume L0
    End Sub

    Private Sub sprAbridgedCost_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAbridgedCost.CellClick

    End Sub
End Class
