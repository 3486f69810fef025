' A child window of the main MDI form that shows a cash-flow grid keyed by element names, where
' the user loads, edits, annotates, validates, prints, saves and deletes the values. On load, each
' column 0 text is taken as an element name: the raw name goes into the cell's Tag, the visible
' text becomes a label, and saved values are then loaded through
' LoadCashFlowStatementIndirectMethod. Edits, note changes and key deletions set the shared
' blnDataChange flag. btnSave_Click clears that flag after a successful save, and the closing
' handler checks it to offer a save. When GetFormStatus reports the form already open elsewhere,
' Save and Delete are disabled; otherwise setFormStatus records this instance.
Partial Class frmCashFlowStatementIndirectMethod
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' Placed after InitializeComponent so the form is fully built before it becomes a child of
        ' the main window.
        MdiParent = frmMainForm
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Any error is logged and the handler leaves through L0 instead of raising to the user.
        On Error GoTo L1
        TPXBRL.SaveVerticleSpreadDetails(sprCashFlow_Sheet1, "CashFlowIndirectMethod")
        ' blnSaved is read as the outcome of the save just made; only on success is the change
        ' flag reset, so closing will not prompt again.
        If TPXBRL.blnSaved = True Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If
L0:     Exit Sub
L1:     LogError(Err.Description, "frmCashFlowStatementIndirectMethod _ btnSave_Click")
        Resume L0
    End Sub

    Private Sub LoadCashFlowStatementIndirectMethod()
        On Error GoTo L1
        ' Uses the same key as btnSave_Click, so a saved grid reloads into the same sheet.
        TPXBRL.LoadVerticleSpreadDetails(sprCashFlow_Sheet1, "CashFlowIndirectMethod")
        ' blnLoadFromSave, set outside this form, decides whether lblFillFrom is shown.
        If blnLoadFromSave = True Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
L0:     Exit Sub
L1:     LogError(Err.Description, "frmCashFlowStatementIndirectMethod _ LoadCashFlowStatementIndirectMethod")
        Resume L0
    End Sub

    Private Sub frmCashFlowStatementIndirectMethod_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Prompts only when there are unsaved edits and Save is enabled, so a read-only instance
        ' closes without asking.
        If blnDataChange = True And btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Calls the Save handler directly, so its messages and error logging apply;
                ' closing goes ahead whether or not the save succeeds.
                btnSave_Click(sender, e)
            End If
        End If
        ' Removes the open-status entry kept under this form's name.
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub frmCashFlowStatementIndirectMethod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L1

        frmMainForm.pnlMain.Visible = True
        lblCashFlow.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width

        Me.BackColor = System.Drawing.Color.FromArgb(intRed, intGreen, intBlue)
        sprCashFlow_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(intRed, intGreen, intBlue)
        TPXBRL.LockFormulaFields(sprCashFlow, 1, 2)

        Dim intRow As Integer
        Dim intColumn As Integer
        Dim strElementName As String
        Dim strSpaces As String = ""
        Dim intSearchedElementRow As Integer = -1

        ' Column 0 holds element names whose leading spaces set the indentation; only rows up to
        ' NonEmptyRowCount are visited.
        For intRow = 0 To sprCashFlow_Sheet1.NonEmptyRowCount - 1
            strSpaces = ""
            strElementName = sprCashFlow_Sheet1.Cells(intRow, 0).Text

            ' Counts leading spaces up to the first non-space. For example, "  Profit" gives a
            ' strSpaces of two spaces, while an empty name skips the loop.
            For intColumn = 0 To strElementName.Length - 1
                If strElementName.Substring(intColumn, 1) = " " Then
                    strSpaces &= " "
                Else
                    Exit For
                End If
            Next

            ' The raw name, spaces included, is kept in Tag because Text is about to be replaced;
            ' later handlers trim Tag to recover the element.
            sprCashFlow_Sheet1.Cells(intRow, 0).Tag = strElementName
            ' A row matching strSearchedElement is highlighted, and the last such row is
            ' remembered so the cursor can be placed there after loading.
            If strSearchedElement = strElementName.Trim Then
                sprCashFlow_Sheet1.Cells(intRow, 0).BackColor = System.Drawing.Color.Yellow
                intSearchedElementRow = intRow
            End If
            ' The label replaces the name but keeps the same indentation.
            sprCashFlow_Sheet1.Cells(intRow, 0).Text = TPXBRL.GetLabel(strElementName.Trim, strSpaces, False)
            ' Rows whose trimmed name appears in dtMandatory's ElementName column get a suffix and
            ' blue text.
            If dtMandatory.Select("ElementName ='" & strElementName.Trim & "'").Length > 0 Then
                sprCashFlow_Sheet1.Cells(intRow, 0).Text = sprCashFlow_Sheet1.Cells(intRow, 0).Text & " -  (Mandatory)"
                sprCashFlow_Sheet1.Cells(intRow, 0).ForeColor = System.Drawing.Color.Blue
            End If
        Next

        ' 0 appends Standalone and 1 appends Consolidated; any other value leaves the heading
        ' unchanged. The same value is the ReportType used when deleting.
        If intNatureOfReport = 0 Then
            lblCashFlow.Text = lblCashFlow.Text & " : Standalone "
        ElseIf intNatureOfReport = 1 Then
            lblCashFlow.Text = lblCashFlow.Text & " : Consolidated "
        End If

        ' Saved values are loaded only after every row's Tag and label are in place.
        LoadCashFlowStatementIndirectMethod()

        ' Column 1 of the found row becomes the active cell.
        If intSearchedElementRow <> -1 Then sprCashFlow_Sheet1.SetActiveCell(intSearchedElementRow, 1)

        ' If the form is already marked open, this instance becomes read-only; otherwise it
        ' registers itself so others see it as open.
        If GetFormStatus(Me.Name) = True Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Drawing.Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If

L0:
        Exit Sub
L1:
        ' After any load error, Save and Delete are disabled so a partly prepared grid can be
        ' neither saved nor used to wipe stored data.
        LogError(Err.Description, "frmCashFlowStatementIndirectMethod_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume L0
    End Sub

    Private Sub sprCashFlow_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCashFlow.CellDoubleClick
        ' Column 0 holds labels, so only value columns pass their row and column to LoadExcelData.
        If e.Column <> 0 Then
            XBRLCostAudit.LoadExcelData(sprCashFlow_Sheet1, e.Row, e.Column)
        End If
    End Sub

    Private Sub sprCashFlow_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprCashFlow.EditChange
        blnDataChange = True
    End Sub

    Private Sub sprCashFlow_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprCashFlow.EnterCell
        ' A row of -1 means no row is entered, so there is nothing to look up.
        If e.Row = -1 Then Exit Sub
        Dim strElement As String = ""
        ' Reads Tag rather than Text, because Text holds the display label.
        strElement = Trim(CStr(sprCashFlow_Sheet1.Cells(e.Row, 0).Tag))
        If strElement <> "" Then
            txtRule.Text = TPXBRL.LoadRule(strElement, False)
            txtDefination.Text = TPXBRL.LoadLabelDefination(strElement, False)
        End If
    End Sub


    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        TPXBRL.PrintSpreadSheet(sprCashFlow, (Me.Text & "For F.Y." & strFY), "GalreRen XBRL")
    End Sub
    Private Sub InsertFootNotesForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertFootNotesForElementToolStripMenuItem.Click
        ' Notes apply only to value columns; the label column is ignored.
        If sprCashFlow_Sheet1.ActiveColumnIndex = 0 Then Exit Sub
        grpFootNote.Visible = True
        grpFootNote.BringToFront()
        lblElementName.Text = sprCashFlow_Sheet1.Cells(sprCashFlow_Sheet1.ActiveRowIndex, 0).Tag.trim
        ' Column 1 is shown as the current year and column 2 as the previous year; any other
        ' column leaves lblFootNoteFY as it was.
        If sprCashFlow_Sheet1.ActiveColumnIndex = 1 Then
            lblFootNoteFY.Text = strFY
        ElseIf sprCashFlow_Sheet1.ActiveColumnIndex = 2 Then
            lblFootNoteFY.Text = strPreviousYear
        End If
        txtFootNote.Text = sprCashFlow_Sheet1.Cells(sprCashFlow_Sheet1.ActiveRowIndex, sprCashFlow_Sheet1.ActiveColumnIndex).Note
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Writes to whatever cell is active now, so it depends on the active cell not having moved
        ' since the note box opened.
        sprCashFlow_Sheet1.Cells(sprCashFlow_Sheet1.ActiveRowIndex, sprCashFlow_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        grpFootNote.Visible = False
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        sprCashFlow_Sheet1.Cells(sprCashFlow_Sheet1.ActiveRowIndex, sprCashFlow_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo L1

        If MsgBox("Do you want to delete All Data saved in the " & lblCashFlow.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' Reopens the shared connection from strRegConnectionString when it is closed or
            ' broken.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If

            ' Deletes only the rows for the current company, year and report type, passed as
            ' parameters.
            StrSql = "Delete From [CashFlowIndirectMethod] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType"

            Dim cmdcommand As New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            cmdcommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdcommand.Parameters.AddWithValue("@FY", strFY)
            cmdcommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmdcommand.ExecuteNonQuery()

            ' The grid is cleared only after the delete has run; if the command fails, control
            ' jumps to L1 and the grid is kept.
            TPXBRL.ClearSpread(sprCashFlow_Sheet1, 0)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If

L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmCashFlowStatementIndirectMethod - btnDelete_Click")
        Resume L0
    End Sub

    Private Sub sprCashFlow_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCashFlow.CellClick
    End Sub

    Private Sub sprCashFlow_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprCashFlow.KeyDown
        Dim intRow As Integer = sprCashFlow_Sheet1.ActiveRowIndex
        Dim intColumn As Integer = sprCashFlow_Sheet1.ActiveColumnIndex
        ' Delete or Escape clears the active cell only when it is selected and not locked.
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If sprCashFlow_Sheet1.IsSelected(intRow, intColumn) And Not sprCashFlow_Sheet1.Cells(intRow, intColumn).Locked Then
                sprCashFlow_Sheet1.Cells(intRow, intColumn).ResetText()
                blnDataChange = True
            End If
        End If
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' When blnValidateData is set, the row given by column 4 of the validation grid's active
        ' row is recoloured in ActiveSheet before the new run.
        If blnValidateData = True Then ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        ' The validation window is closed and shown again so that it reflects this sheet's fresh
        ' validation.
        frmValidation.Close()
        TPXBRL.ValidateSheet(sprCashFlow_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub
End Class
