' Lets the user edit a grid of abridged cost statement rows for utilities, saved per company,
' financial year (strFY), report type and the year chosen in cboFY. On load and on each cboFY
' change, the grid is cleared and refilled through LoadHorizontalSpreadDetailsWithHeader. Save
' writes the grid back through SaveHoriZontalSpreadDetailsWithHeader, and delete removes the saved
' rows with direct SQL. Grid edit events set blnDataChange, a successful save clears it, and
' FormClosing uses it to offer a save. A shared form-status record makes a second copy of the form
' read-only.
Imports System.Data.SqlClient

Public Class frmCostAbridgedCostStatementDetailsOfUtilities
    ''' <summary>
    ''' Starts False, so a form that was only loaded closes without a prompt. Change, EditChange and
    ''' ComboCloseUp set it True.
    ''' </summary>
    Dim blnDataChange As Boolean

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' On an error the handler only logs it: no message box appears and blnDataChange keeps its
        ' value.
        On Error GoTo Err

        ' blnDataChange is cleared only when the save went through, so closing after a failed save
        ' asks again. The message depends on blnSaved as it stands after this call.
        SaveHoriZontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfUtilities]", 2)
        If blnSaved Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If
ExitSub:
        Exit Sub
Err:
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfUtilities_btnSave_Click")
        Resume ExitSub

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo Err

        If MsgBox("Do you want to delete All Data saved in the form?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' cnTpXBRL is a shared connection. When it is closed or broken, it is replaced by a
            ' new one rather than reopened.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            ' This removes every saved row for the company, year, report type and the year shown in
            ' cboFY (the YearDetail the grid was loaded and saved under), not only the rows on
            ' screen. Only the years go in as parameters; the other two are integers turned into
            ' text.
            StrSql = "Delete From [Cost - AbridgedCostStatementDetailsOfUtilities] " & _
                     "Where CompanyID =" & intCompanyID.ToString & _
                     " And FY = @FY" & _
                     " And ReportType = " & intNatureOfReport.ToString & _
                     " And YearDetail = @YearDetail"
            Dim cmdDelete As SqlCommand = New SqlCommand(StrSql, cnTpXBRL)
            ' If() binds an empty string when the year is Nothing, so the parameter always carries
            ' a value.
            cmdDelete.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmdDelete.Parameters.AddWithValue("@YearDetail", If(cboFY.Text, ""))
            cmdDelete.ExecuteNonQuery()
            cmdDelete = Nothing
            ' This runs only after ExecuteNonQuery succeeds. If the delete throws, control jumps
            ' to Err and the grid stays as it was. Clearing with dataOnly True keeps the cell
            ' formatting.
            sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
ExitSub:
        Exit Sub
Err:
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfUtilities - btnDelete_Click")
        Resume ExitSub
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.MdiParent = frmMainForm
    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        PrintSpreadSheet(sprAbridgedCost, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub frmCostAbridgedCostStatementDetailsOfUtilities_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A prompt appears only when edits are pending and the form is editable. btnSave is
        ' disabled when the form is open elsewhere or loading failed. The close goes ahead
        ' whatever the answer or the save result.
        If blnDataChange AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
            End If
        End If
        ' Runs on every close, including the read-only copy.
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub cboFY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFY.SelectedIndexChanged
        ' Clearing first stops cells the new load does not fill from keeping the previous year's
        ' values. Afterwards, blnLoadFromSave, as the load call leaves it, decides whether
        ' lblFillFrom shows.
        sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
        LoadHorizontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfUtilities]", 2)
        If blnLoadFromSave Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
    End Sub

    Private Sub frmCostAbridgedCostStatementDetailsOfUtilities_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err

        frmMainForm.pnlMain.Visible = True
        lblFormName.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New Point(0, lblstatus.Location.Y)
        ' The colour comes from shared RGB values, and the grid's gray area is matched to it.
        Me.BackColor = Color.FromArgb(intRed, intGreen, intBlue)
        sprAbridgedCost_Sheet1.GrayAreaBackColor = Me.BackColor


        ' 0 means Standalone and 1 means Consolidated. Any other value leaves the title unchanged.
        ' The same value is used as ReportType in the delete.
        If intNatureOfReport = 0 Then
            lblFormName.Text = lblFormName.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblFormName.Text = lblFormName.Text & " ( Consolidated )"
        End If


        ' When the form is already registered as open, this copy becomes read-only: save, delete
        ' and the grid are disabled, but Validate and print still work. Otherwise this copy
        ' registers itself.
        If GetFormStatus(Me.Name) Then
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
        ' Setting the index can raise SelectedIndexChanged, which already loads. No event fires
        ' when the index is already 0, so the explicit load below keeps the grid filled either
        ' way. An empty cboFY makes this line throw, which goes to Err.
        cboFY.SelectedIndex = 0
        sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
        LoadHorizontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfUtilities]", 2)
        If blnLoadFromSave Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
ExitSub:
        Exit Sub
Err:
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfUtilities_Load")
        ' After a failed load, the grid cannot be saved over the stored rows or trigger a delete.
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume ExitSub

    End Sub

    Private Sub sprAbridgedCost_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprAbridgedCost.Advance
        ' Advance fires when keyboard navigation runs past the edge of the sheet. Moving forward
        ' adds one row so entry can continue.
        If e.AdvanceNext Then
            sprAbridgedCost_Sheet1.RowCount = sprAbridgedCost_Sheet1.RowCount + 1
        End If
    End Sub

    Private Sub sprAbridgedCost_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAbridgedCost.CellDoubleClick
        ' Column 0 is excluded because it holds the product name that ComboCloseUp looks up.
        If e.Column <> 0 Then
            LoadExcelData(sprAbridgedCost_Sheet1, e.Row, e.Column)
        End If
    End Sub

    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        ' NonEmptyRowCount of 0 means no row holds data, so validation is not run.
        If sprAbridgedCost_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        ' The active row of frmValidation names a grid cell: column 4 gives the row and column 5
        ' the column. The column index also picks the colour that cell gets back. For example,
        ' values 7 and 8 set cell (7, 8) to RGB 195, 225, 255, while column 1 or 3 gives
        ' PeachPuff.
        If blnValidateData Then
            Dim i

            i = frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value
            If i = 1 OrElse i = 3 Then
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, _
                                  frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = _
                Color.PeachPuff
            ElseIf i = 8 Then
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, _
                                  frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = _
                Color.FromArgb(195, 225, 255)
            ElseIf i = 9 Then
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, _
                                  frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = _
                Color.LightCyan
            Else
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, _
                                  frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = _
                Color.White
            End If
        End If
        ' The cell values above are read before frmValidation is closed. ValidateCostAuditReport
        ' then rebuilds the list from this grid before it is shown again.
        frmValidation.Close()
        ValidateCostAuditReport(sprAbridgedCost_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Removes the active row only when the grid has focus, so the menu does nothing from other
        ' controls.
        If Me.ActiveControl.Equals(sprAbridgedCost) Then
            sprAbridgedCost_Sheet1.ActiveRow.Remove()
        End If
    End Sub

    Private Sub sprAbridgedCost_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles sprAbridgedCost.Change
        blnDataChange = True
    End Sub

    Private Sub sprAbridgedCost_EditChange(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprAbridgedCost.EditChange
        blnDataChange = True
    End Sub

    Private Sub sprAbridgedCost_ComboCloseUp(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprAbridgedCost.ComboCloseUp
        On Error GoTo Err
        blnDataChange = True
        ' Only the name column triggers the lookup. Every close-up still marks the form changed,
        ' even when nothing was picked.
        If e.Column = 0 Then
            Dim drFind As SqlDataAdapter
            Dim dsFind As New DataSet
            Dim dtFind As New DataTable
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            ' LIKE gets the trimmed name with no wildcards added, so it matches that text unless
            ' the text itself contains % or _.
            StrSql = "Select GroupCode,NameOfProduct,CETA From [Cost - ProductOrActivityGroupFindAnnexure] " & _
                     "Where NameOfProduct Like @NameOfProduct"
            drFind = New SqlDataAdapter(StrSql, cnTpXBRL)
            drFind.SelectCommand.Parameters.AddWithValue("@NameOfProduct", sprAbridgedCost_Sheet1.Cells(e.Row, 0).Text.Trim)
            dsFind.Clear()
            dtFind.Clear()
            drFind.Fill(dsFind, "Find")
            dtFind = dsFind.Tables("Find")
            ' Each match overwrites column 1, so the last row returned wins. For example, matches
            ' with codes A then B leave B.
            For i As Integer = 0 To dtFind.Rows.Count - 1
                sprAbridgedCost_Sheet1.Cells(e.Row, 1).Text = dtFind.Rows(i).Item("GroupCode")
            Next
            ' With no match, column 1 is cleared so it does not keep a code from an earlier
            ' product.
            If dtFind.Rows.Count = 0 Then
                sprAbridgedCost_Sheet1.Cells(e.Row, 1).Text = ""
            End If
        End If
ExitSub:
        Exit Sub
Err:
        LogError(Err.Description, "frmCostAbridgedCostStatementDetailsOfUtilities_sprAbridgedCost_ComboCloseUp")
        Resume ExitSub
    End Sub

    Private Sub sprAbridgedCost_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAbridgedCost.CellClick

    End Sub
End Class
