' Edits the rows of the table [Cost - RelatedPartyTransactions] for the current company, financial
' year (strFY) and report type in one spreadsheet grid. On load the form sizes and colours its
' controls to match the main form and fills the grid through
' LoadHorizontalSpreadDetailsWithHeader. It then either registers itself with setFormStatus or,
' when GetFormStatus returns True, becomes read-only. Save writes the grid back under the same
' table name and year. Delete removes the stored rows with a parameterised SQL command and blanks
' the grid. Closing offers to save pending changes and then calls deleteFormStatus.
Imports FarPoint.Win.Spread.CellType
Public Class frmCostRelatedPartyTransactions
    ''' <summary>
    ''' blnDataChange is tested with AndAlso, so it must hold a value convertible to Boolean; while
    ''' it is Nothing the close prompt is skipped.
    ''' </summary>
    Dim blnDataChange As Object, DiscloserFY As String
    Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Setting MdiParent in the constructor makes every instance open inside the main window.
        Me.MdiParent = frmMainForm
    End Sub
    Private Sub frmRelatedPartyTransactions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A read-only instance has btnSave disabled by the Load handler, so it never prompts here
        ' even with changes pending.
        If blnDataChange AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " + Me.Text + "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The save handler is called directly, so a failed save still lets the close go
                ' ahead after its message.
                btnSave_Click(sender, e)
            End If
        End If
        ' Runs on every close, including instances that found the form already open and so never
        ' called setFormStatus.
        deleteFormStatus(Me.Name)
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo L1
        ' The table name, strFY and -1 match the Load handler's call, so the grid is written back
        ' to the same rows it was read from.
        SaveHoriZontalSpreadDetailsWithHeader(sprRelatedPartyDetails_Sheet1, strFY, "[Cost - RelatedPartyTransactions]", -1)
        ' The flag is cleared only when blnSaved reports success, so closing after a failed save asks again.
        If blnSaved Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If
L0:
        Exit Sub
' Errors are logged and reported to the user, then the handler exits through L0.
L1:
        LogError(Err.Description, "frmRelatedPartyTransactions_btnSave_Click")
        MsgBox("Data not Saved")
        Resume L0
    End Sub

    Private Sub frmRelatedPartyTransactions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L1
        ' Widths follow the main form so the labels span the window; the grid is kept 20 pixels
        ' narrower.
        frmMainForm.pnlMain.Visible = True
        lblHeading.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        MyClass.BackColor = Color.FromArgb(intRed, intGreen, intBlue)
        sprRelatedPartyDetails_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)
        sprRelatedPartyDetails.Width = frmMainForm.Width - 20
        ' Values 0 and 1 tag the heading; any other value leaves it unchanged. The same value is
        ' the ReportType key used by delete.
        If intNatureOfReport = 0 Then
            lblHeading.Text = lblHeading.Text + " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblHeading.Text = lblHeading.Text + " ( Consolidated )"
        End If
        LoadHorizontalSpreadDetailsWithHeader(sprRelatedPartyDetails_Sheet1, strFY, "[Cost - RelatedPartyTransactions]", -1)
        If blnLoadFromSave Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
        ' When GetFormStatus returns True, save and delete are disabled and the status label names
        ' UserCompName; otherwise this instance registers itself under its form name.
        If GetFormStatus(Me.Name) Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " + UserCompName
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If
L0:
        Exit Sub
' Disabling save and delete after a load error keeps a partly filled grid from overwriting or
' deleting the stored rows.
L1:
        LogError(Err.Description, "frmRelatedPartyTransactions_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume L0
    End Sub
    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        PrintSpreadSheet(sprRelatedPartyDetails, Me.Text + " For F.Y." + strFY, "GalreRen XBRL")
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo L1
        If MsgBox("Do you want to delete All Data saved in the " + lblHeading.Text + "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The shared connection is replaced and opened only when it is Closed or Broken; an
            ' already open connection is reused as is.
            If (cnTpXBRL.State = ConnectionState.Closed) Or (cnTpXBRL.State = ConnectionState.Broken) Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            Dim cmDbCommand As SqlClient.SqlCommand
            ' Deletes every row for the current company, year and report type, the same keys the
            ' grid was loaded with.
            StrSql = "Delete From [Cost - RelatedPartyTransactions] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType"
            cmDbCommand = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            cmDbCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
            ' Appending "" turns a Nothing year into an empty string, so the parameter always
            ' carries a value.
            cmDbCommand.Parameters.AddWithValue("@FY", strFY & "")
            cmDbCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmDbCommand.ExecuteNonQuery()
            cmDbCommand = Nothing
            ' The grid is blanked only after ExecuteNonQuery succeeds; an error jumps to L1 and
            ' leaves the grid as it was.
            ClearSpread1(sprRelatedPartyDetails_Sheet1)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
L0:
        Exit Sub
' Unlike save, a failed delete is only logged, with no message to the user.
L1:
        LogError(Err.Description, "frmRelatedPartyTransactions_btnDelete_Click")
        Resume L0
    End Sub
    Private Sub sprRelatedPartyDetails_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprRelatedPartyDetails.Advance
        Dim a As Integer
        ' Advancing forward past the last cell adds a row so entry can continue; advancing
        ' backward adds none.
        If e.AdvanceNext Then
            sprRelatedPartyDetails_Sheet1.RowCount += 1
        End If
    End Sub

    ''' <summary>
    ''' Only the block up to NonEmptyRowCount by NonEmptyColumnCount is blanked, and no rows are
    ''' removed. For example, 3 filled rows in 5 columns clear 15 cells.
    ''' </summary>
    Private Sub ClearSpread1(ByRef Spread As FarPoint.Win.Spread.SheetView)
        Dim i, j As Integer
        For i = 0 To Spread.NonEmptyRowCount - 1
            For j = 0 To Spread.NonEmptyColumnCount - 1
                Spread.Cells(i, j).Text = ""
            Next
        Next
    End Sub
    Private Sub ViewDiscloserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDiscloserToolStripMenuItem.Click
        ' Only rich text columns open the disclosure window, which shows the active cell's Value
        ' as RTF.
        If TypeOf sprRelatedPartyDetails_Sheet1.Columns(sprRelatedPartyDetails_Sheet1.ActiveColumnIndex).CellType Is RichTextCellType Then
            frmDisclosure.Show()
            frmDisclosure.BringToFront()
            frmDisclosure.Text = " Disclosure : " + Me.Text + " For F.Y. " + strFY
            frmDisclosure.rtxtDisclosure.Rtf = sprRelatedPartyDetails_Sheet1.Cells(sprRelatedPartyDetails_Sheet1.ActiveRowIndex, sprRelatedPartyDetails_Sheet1.ActiveColumnIndex).Value
        End If
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        ' Removes the active row at once, with no confirmation.
        sprRelatedPartyDetails_Sheet1.ActiveRow.Remove()
    End Sub

    Private Sub sprRelatedPartyDetails_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprRelatedPartyDetails.CellDoubleClick
        ' A double-click passes the clicked row and column to LoadExcelData.
        LoadExcelData(sprRelatedPartyDetails_Sheet1, e.Row, e.Column)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Any failure to start the browser is ignored.
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://www.mca.gov.in/XBRL/pdf/NPCS_codes.pdf", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        On Error Resume Next
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://www.mca.gov.in/XBRL/pdf/ITC_HS_codes.pdf", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' This block must run before frmValidation.Close, because it reads that form's active row.
        ' Columns 4 and 5 of that row give the row and column of the cell to colour. Columns 0, 4,
        ' 7 and 15 turn PeachPuff and all others White.
        If blnValidateData Then
            Select Case frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value
                Case 0, 4, 7, 15
                    ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.PeachPuff
                Case Else
                    ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.White
            End Select
        End If
        frmValidation.Close()
        ' An empty grid stops here with the mandatory-table message, and no validation window is
        ' shown.
        If sprRelatedPartyDetails_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("This table is mandatory in case Yes is selected in field 'Whether Company Has Related Party Transactions For Sale Or Purchase Of Goods Or Services' in General Information.")
            Exit Sub
        End If
        ' Validation is run again on the current grid before the validation window is reopened and
        ' brought to the front.
        ValidateCostAuditReport(sprRelatedPartyDetails_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub sprRelatedPartyDetails_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprRelatedPartyDetails.CellClick
    End Sub
End Class
