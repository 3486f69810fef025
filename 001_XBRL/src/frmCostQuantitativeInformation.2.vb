' Shows quantitative information of product or activity groups in a spread grid for the current
' company, financial year and report nature, as a child window of the main form. On load it turns
' the raw element names in column 0 into indented labels, then either records the form status or
' switches to read-only, and loads the saved rows. Save and delete work on the rows stored under
' TPXBRL.strFY and the year chosen in cboFY. blnDataChange links the edit, save and close handlers
' so that unsaved edits are offered for saving when the form closes.
Imports System.Data.SqlClient
Partial Public Class frmCostQuantitativeInformation
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' Making frmMainForm the MDI parent opens this form inside the main window.
        MdiParent = My.Forms.frmMainForm
    End Sub

    ''' <summary>
    ''' DiscloserFY is set from the column before the row is checked, so column 1 picks the current
    ''' year and column 2 the previous year even when the row test then exits.
    ''' </summary>
    Private Sub sprQuantitativeInformationofProduct_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs)
        Select Case e.Column
            Case 1
                DiscloserFY = TPXBRL.strFY
            Case 2
                DiscloserFY = TPXBRL.strPreviousYear
        End Select
        Select Case e.Row
            Case 1
                Select Case e.Column
                    Case 1
                    Case 2
                    Case Else
                        Exit Sub
                End Select
                Dim Visible As Boolean = grpProductOrActivityGroup.Visible
        End Select
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo ErrHandler
        ' The save does not return a result, so success is read afterwards from TPXBRL.blnSaved.
        XBRLCostAudit.SaveVerticleSpreadSubTableDetail(sprProductOrActivityGroup_Sheet1, TPXBRL.strFY, cboFY.Text, "Cost - QuantitativeInformationofProductOrActivityGroupDetails", 1)

        ' The change flag is cleared only when TPXBRL.blnSaved reports success, so closing the form
        ' afterwards will not prompt to save again.
        If TPXBRL.blnSaved = True Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If
Proc:
        Exit Sub
' Errors are logged and shown in a message box. Resume Proc then leaves the procedure.
ErrHandler:
        Errors.LogError(Err.Description, "frmCostQuantitativeInformation_ btnSave_Click")
        MsgBox("Data not Saved: " & Err.Description)
        Resume Proc
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo ErrHandler
        If MsgBox("Do you want to delete All Data saved in the form?", _
              MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' A closed or broken shared connection is replaced by a new one built from
            ' strRegConnectionString, so the delete does not run on a dead connection.
            If TPXBRL.cnTpXBRL.State = ConnectionState.Closed Or TPXBRL.cnTpXBRL.State = ConnectionState.Broken Then
                TPXBRL.cnTpXBRL = New SqlConnection(TPXBRL.strRegConnectionString)
                TPXBRL.cnTpXBRL.Open()
            End If
            Dim cmd As System.Data.SqlClient.SqlCommand
            ' This removes every saved row for the company, financial year, report type and the
            ' year shown in cboFY (the YearDetail the grid was loaded and saved under), not only the
            ' rows shown in the grid. The years are passed as parameters, and a null year is sent
            ' as an empty string.
            TPXBRL.StrSql = "Delete From [Cost - QuantitativeInformationofProductOrActivityGroupDetails] Where CompanyID =" & TPXBRL.intCompanyID.ToString & " And FY = @FY And ReportType = " & TPXBRL.intNatureOfReport.ToString & " And YearDetail = @YearDetail"
            cmd = New SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL)
            cmd.Parameters.AddWithValue("@FY", If(TPXBRL.strFY, ""))
            cmd.Parameters.AddWithValue("@YearDetail", If(cboFY.Text, ""))
            cmd.ExecuteNonQuery()
            cmd = Nothing
            ' The grid is cleared so it matches the now-empty table. lblFillFrom is shown at load
            ' when blnLoadFromSave is set, and it is hidden because that loaded data is gone.
            TPXBRL.ClearSpread(sprProductOrActivityGroup_Sheet1, 0)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If

Proc:
        Exit Sub
ErrHandler:
        ' Unlike save, a failed delete is only logged, and no message box is shown.
        Errors.LogError(Err.Description, "frmCostQuantitativeInformation - btnDelete_Click")
        Resume Proc
    End Sub

    Private Sub frmCostQuantitativeInformation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an editable instance with unsaved changes asks to save, because a read-only
        ' instance has btnSave disabled.
        If blnDataChange = True AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' A failed save here cancels the close, so the edits are kept.
                btnSave_Click(sender, e)
                If blnDataChange = True Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' The form status is released on every close that is not cancelled.
        TPXBRL.deleteFormStatus(Me.Name)
    End Sub

    Private Sub frmCostQuantitativeInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo ErrHandler
        My.Forms.frmMainForm.pnlMain.Visible = True
        lblFormName.Width = My.Forms.frmMainForm.Width
        lblFillFrom.Width = My.Forms.frmMainForm.Width
        lblstatus.Width = My.Forms.frmMainForm.Width
        lblstatus.Location = New System.Drawing.Point(0, lblstatus.Location.Y)
        Me.BackColor = Color.FromArgb(CByte(intRed), CByte(intGreen), CByte(intBlue))
        sprProductOrActivityGroup_Sheet1.GrayAreaBackColor = Me.BackColor
        Dim m As Integer
        Dim n As Integer
        Dim strElementName As String
        Dim strSpace As String = ""
        Dim intActiveRowIndex As Integer = -1
        ' For each non-empty row, the leading spaces of the raw name in column 0 are counted into
        ' strSpace to keep the indent level. For example, "  Sales" gives two spaces and the
        ' element name "Sales". The raw name is stored in Tag before the cell text is replaced by
        ' its label.
        For m = 0 To sprProductOrActivityGroup_Sheet1.NonEmptyRowCount - 1
            strSpace = ""
            strElementName = sprProductOrActivityGroup_Sheet1.Cells.Get(m, 0).Text
            For n = 0 To strElementName.Length - 1
                If strElementName.Substring(n, 1) = " " Then
                    strSpace = strSpace & " "
                Else
                    Exit For
                End If
            Next
            sprProductOrActivityGroup_Sheet1.Cells.Get(m, 0).Tag = strElementName
            ' A row matching strSearchedElement is painted yellow and its index is kept. If
            ' several rows match, the last one wins.
            If strSearchedElement = strElementName.Trim Then
                sprProductOrActivityGroup_Sheet1.Cells.Get(m, 0).BackColor = Color.Yellow
                intActiveRowIndex = m
            End If
            ' Elements whose taxonomy DataType is xbrli:monetaryItemType get a maroon label, and
            ' names not found in dtTaxonomyCost keep the default colour.
            If dtTaxonomyCost.Select("ElementName='" & strElementName.Trim & "'").Length > 0 Then
                If dtTaxonomyCost.Select("ElementName='" & strElementName.Trim & "'")(0).Item("DataType") = "xbrli:monetaryItemType" Then
                    sprProductOrActivityGroup_Sheet1.Cells.Get(m, 0).ForeColor = Color.Maroon
                End If
            End If
            sprProductOrActivityGroup_Sheet1.Cells.Get(m, 0).Text = GetLabel(strElementName.Trim, strSpace, True)
            ' The mandatory suffix is added after GetLabel, so it follows the indented label.
            If dtMandatoryCost.Select("ElementName ='" & strElementName.Trim & "'").Length > 0 Then
                sprProductOrActivityGroup_Sheet1.Cells.Get(m, 0).Text = sprProductOrActivityGroup_Sheet1.Cells.Get(m, 0).Text & " -  (Mandatory)"
            End If
        Next

        If intNatureOfReport = 0 Then
            lblFormName.Text = lblFormName.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblFormName.Text = lblFormName.Text & " ( Consolidated )"
        End If
        ' The searched row is made active at column 1, next to its label.
        If intActiveRowIndex <> -1 Then
            sprProductOrActivityGroup_Sheet1.SetActiveCell(intActiveRowIndex, 1)
        End If
        ' When GetFormStatus reports the form as open elsewhere, save, delete and the grid are
        ' disabled. Otherwise this instance records its own status.
        If GetFormStatus(Me.Name) Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
            sprProductOrActivityGroup.Enabled = False
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
            sprProductOrActivityGroup.Enabled = True
        End If
        ' The first entry of cboFY is selected by default, and save and delete use that year.
        cboFY.SelectedIndex = 0
        grpProductOrActivityGroup.Visible = True
        grpProductOrActivityGroup.BringToFront()
        grpProductOrActivityGroup.Text = "Quantitative Information Of Product Or Activity Group  For FY : " & DiscloserFY
        ' The heights follow the main form. For a main form 800 high, the group is 620 and the
        ' grid is 540.
        grpProductOrActivityGroup.Height = My.Forms.frmMainForm.Height - 180
        sprProductOrActivityGroup.Height = grpProductOrActivityGroup.Height - 80

        ' The grid is cleared before the rows stored under TPXBRL.strFY are loaded, so no values
        ' from an earlier state stay behind.
        TPXBRL.ClearSpread(sprProductOrActivityGroup_Sheet1, 0)
        XBRLCostAudit.LoadVerticleSpreadSubTableDetail(sprProductOrActivityGroup_Sheet1, TPXBRL.strFY, "Cost - QuantitativeInformationofProductOrActivityGroupDetails", 1)
        If blnLoadFromSave Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
Proc:
        Exit Sub
' After a load error, save and delete are disabled, so a partly loaded grid cannot be saved over
' stored data or used to delete it.
ErrHandler:
        Errors.LogError(Err.Description, "frmCostQuantitativeInformation_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume Proc
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The footnote text becomes the note of the active cell, and the change flag is set so
        ' that closing the form offers to save.
        sprProductOrActivityGroup_Sheet1.Cells.Get(sprProductOrActivityGroup_Sheet1.ActiveRowIndex, sprProductOrActivityGroup_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel hides the footnote box and leaves the note and the change flag unchanged.
        grpFootNote.Visible = False
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing sets the active cell's note to an empty string and counts as a change to be
        ' saved.
        sprProductOrActivityGroup_Sheet1.Cells.Get(sprProductOrActivityGroup_Sheet1.ActiveRowIndex, sprProductOrActivityGroup_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub
End Class
