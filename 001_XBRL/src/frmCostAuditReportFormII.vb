' Shows a cost audit report as a grid whose column 0 holds element labels and whose other columns
' each hold one saved database record, headed "Cost Auditor n". On load, each row's original
' column 0 text is kept in the cell's Tag and replaced by a display label.
' LoadCostAuditReportFormII then fills the data columns through LoadHorizontalSpreadDetails2,
' which reads each data cell's own Tag as the name of a record field. Edits set blnDataChange,
' which FormClosing uses to offer a save. Save passes the sheet to XBRLCostAudit, and Delete
' removes the saved rows for the current company, year and report type. A form-status check in
' Load decides whether this instance may edit, and closing always calls deleteFormStatus.
Imports System.Data.SqlClient
Public Class frmCostAuditReportFormII
    'Class Level Variables
    Dim blnDataChange As Boolean
    Dim DiscloserFY As String

#Region "Initialization"
    Public Sub New()
        InitializeComponent()
        MdiParent = frmMainForm
    End Sub

#End Region

#Region "Form Level Methods"
    ''' <summary>
    ''' Blanks the text of every cell inside the non-empty row and column range. Tags and colors are
    ''' kept.
    ''' </summary>
    Private Sub ClearSpread1(ByRef Spread As FarPoint.Win.Spread.SheetView)
        Dim row, col As Integer

        For row = 0 To Spread.NonEmptyRowCount - 1
            For col = 0 To Spread.NonEmptyColumnCount - 1
                Spread.Cells.Item(row, col).Text = ""
            Next
        Next
    End Sub

    Private Sub frmCostAuditReportFormII_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt needs both unsaved edits and an enabled Save button. Load disables Save when
        ' another user holds the form or when loading failed, so such an instance never saves on
        ' close. Passing the closing event args as e works because btnSave_Click does not read e.
        If blnDataChange AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call btnSave_Click(sender, e)
            End If
        End If
        ' Runs on every close, whatever the answer to the prompt. It is keyed by the same form
        ' name that Load passes to setFormStatus.
        TPXBRL.deleteFormStatus(Me.Name)
    End Sub

    Private Sub frmCostAuditReportFormII_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Any error in Load is logged and disables Save and Delete. This keeps a partly set-up
        ' form from overwriting or erasing saved data.
        On Error GoTo ErrorHandler
        frmMainForm.pnlMain.Visible = True
        Me.BackColor = System.Drawing.Color.FromArgb(intRed, intGreen, intBlue)
        sprCostAuditor_Sheet1.GrayAreaBackColor = Me.BackColor
        lblAuditorsReport.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New System.Drawing.Point(0, lblstatus.Location.Y)

        Dim i As Integer 'Row No
        Dim j As Integer 'TAG Length
        Dim strTagName As String
        Dim StrTagSpace As String
        StrTagSpace = ""
        Dim k As Integer
        k = -1
        ' For each row, the leading spaces of the original column 0 text become the indent passed
        ' to GetLabel, and the trimmed text is the element name used for every lookup. For
        ' example, "  Revenue" gives an indent of two spaces and the name "Revenue".
        For i = 0 To sprCostAuditor_Sheet1.NonEmptyRowCount - 1
            StrTagSpace = ""
            strTagName = sprCostAuditor_Sheet1.Cells.Item(i, 0).Text
            ' The loop stops at the first non-space character. Empty text skips the loop and gives
            ' no indent.
            For j = 0 To strTagName.Length - 1
                If strTagName.Substring(j, 1) = " " Then
                    StrTagSpace = StrTagSpace + " "
                Else
                    Exit For
                End If
            Next
            ' The untrimmed text is stored before Text is overwritten below, because after that
            ' the cell no longer shows the element name. EnterCell reads this Tag back and trims
            ' it.
            sprCostAuditor_Sheet1.Cells.Item(i, 0).Tag = strTagName
            ' The row whose element matches the searched element is painted yellow. k ends as the
            ' index of the last matching row, or -1 when no row matches.
            If TPXBRL.strSearchedElement = strTagName.Trim Then
                sprCostAuditor_Sheet1.Cells.Item(i, 0).BackColor = Color.Yellow
                k = i
            End If


            ' An element whose taxonomy DataType is xbrli:monetaryItemType gets a maroon label.
            ' Elements missing from dtTaxonomyCost keep the default color.
            If TPXBRL.dtTaxonomyCost.Select("ElementName='" & strTagName.Trim & "'").Length > 0 Then
                If TPXBRL.dtTaxonomyCost.Select("ElementName='" & strTagName.Trim & "'")(0)("DataType") = "xbrli:monetaryItemType" Then
                    sprCostAuditor_Sheet1.Cells.Item(i, 0).ForeColor = Color.Maroon
                End If
            End If
            sprCostAuditor_Sheet1.Cells.Item(i, 0).Text = TPXBRL.GetLabel(strTagName.Trim, StrTagSpace, True)
            ' Elements listed in dtMandatoryCost get " -  (Mandatory)" appended after the label
            ' has been set.
            If TPXBRL.dtMandatoryCost.Select("ElementName ='" & strTagName.Trim & "'").Length > 0 Then
                sprCostAuditor_Sheet1.Cells.Item(i, 0).Text = sprCostAuditor_Sheet1.Cells.Item(i, 0).Text & " -  (Mandatory)"
            End If
        Next

        ' A report nature other than 0 or 1 leaves the title unchanged.
        If intNatureOfReport = 0 Then
            lblAuditorsReport.Text = lblAuditorsReport.Text + " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblAuditorsReport.Text = lblAuditorsReport.Text + " ( Consolidated )"
        End If
        ' Data is loaded before the form-status check, so an instance opened read-only still shows
        ' the saved values.
        LoadCostAuditReportFormII()
        ' When the form is already open elsewhere, Save, Delete and the grid are disabled and the
        ' status line names UserCompName. Otherwise this instance registers itself with
        ' setFormStatus.
        If GetFormStatus(Me.Name) = True Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
            sprCostAuditor.Enabled = False
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
            sprCostAuditor.Enabled = True
        End If

ExitLine:
        Exit Sub
ErrorHandler:
        LogError(Err.Description, "frmCostAuditReportFormII_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume ExitLine
    End Sub

    Private Sub LoadCostAuditReportFormII()
        On Error GoTo ErrorHandler

        ClearSpread(sprCostAuditor.ActiveSheet, 0)
        ' Always loads from the [Cost - CostAuditReport] table for the current strFY.
        LoadHorizontalSpreadDetails2(sprCostAuditor_Sheet1, strFY, "[Cost - CostAuditReport]", 0)
        ' blnLoadFromSave is True only when LoadHorizontalSpreadDetails2 found at least one saved
        ' record. The label therefore shows only when the grid holds saved data.
        If blnLoadFromSave = True Then
            lblFillFrom.Visible = True

        Else
            lblFillFrom.Visible = False
        End If
ExitLine:
        Exit Sub
ErrorHandler:
        LogError(Err.Description, "LoadCostAuditReportFormII")
        Resume ExitLine
    End Sub

    ''' <summary>
    ''' Copies each saved record into its own column: record 0 goes to column 1, record 1 to column
    ''' 2, and so on. The query filters on company, year and report type and orders by ID, so the
    ''' column order follows ID.
    ''' </summary>
    Public Sub LoadHorizontalSpreadDetails2(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableNameToSave As String, ByVal introw As Integer)
        On Error GoTo ErrorHandler

        Dim dbAdapter As SqlDataAdapter
        Dim dsXBRL As New DataSet
        Dim dTable As New DataTable
        Dim drData As DataRow
        Dim intRows, intColumn As Integer
        Dim intClearRow As Short
        Dim strDBColumn As String
        ' Reset first, so an error or an empty result leaves the flag False.
        blnLoadFromSave = False
        ' The shared connection is reopened with the registered connection string when it is
        ' closed or broken.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New System.Data.SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        StrSql = "Select * From " & TableNameToSave & " Where CompanyID =" & intCompanyID.ToString() & " And FY = @FY And ReportType = " & intNatureOfReport.ToString() & " Order by ID"
        dbAdapter = New SqlDataAdapter(StrSql, cnTpXBRL)
        dbAdapter.SelectCommand.Parameters.AddWithValue("@FY", strFY)
        dbAdapter.Fill(dsXBRL, TableNameToSave)
        dTable = dsXBRL.Tables(TableNameToSave)
        intColumn = 1
        introw = 0
        If dTable.Rows.Count > 0 Then
            Do While introw <= dTable.Rows.Count - 1
                drData = dTable.Rows(introw)
                ' When there are more records than data columns, a column is appended by copying
                ' the previous column's cell range, width and label, and its text is blanked. For
                ' example, with 2 columns, record 0 fits column 1. Record 1 gives 1 >= 1, so
                ' ColumnCount becomes 3 and the header reads "Cost Auditor 2".
                If introw >= Spread.ColumnCount - 1 Then
                    Spread.ColumnCount = Spread.ColumnCount + 1
                    Spread.CopyRange(0, Spread.ColumnCount - 2, 0, Spread.ColumnCount - 1, Spread.RowCount, 1, False)
                    Spread.Columns.Item(Spread.ColumnCount - 1).Width = Spread.Columns.Item(Spread.ColumnCount - 2).Width
                    Spread.Columns.Item(Spread.ColumnCount - 1).Label = Spread.Columns.Item(Spread.ColumnCount - 2).Label
                    For intClearRow = 0 To Spread.RowCount - 1
                        Spread.Cells.Item(intClearRow, Spread.ColumnCount - 1).Text = ""
                    Next
                    ' The header is set on sprCostAuditor_Sheet1 itself, whatever sheet is passed
                    ' in. The number in the header is the new column's index.
                    sprCostAuditor_Sheet1.ColumnHeader.Columns.Item(sprCostAuditor_Sheet1.ColumnCount - 1).Label = "Cost Auditor " & sprCostAuditor_Sheet1.ColumnCount - 1
                End If
                For intRows = 0 To Spread.RowCount - 1
                    ' Cells with either of these two back colors are skipped, as are cells whose
                    ' Tag trims to empty. Every other cell takes the value of the record field its
                    ' Tag names, and DBNull becomes empty text.
                    If Spread.Cells.Item(intRows, intColumn).BackColor <> Color.FromArgb(224, 224, 224) Then
                        If Spread.Cells.Item(intRows, intColumn).BackColor <> Color.FromArgb(192, 192, 255) Then
                            strDBColumn = Spread.Cells.Item(intRows, intColumn).Tag.Trim
                            If strDBColumn <> "" Then
                                Spread.Cells.Item(intRows, intColumn).Text = IIf(IsDBNull(drData(strDBColumn)), "", drData(strDBColumn))
                            End If
                        End If
                    End If
                Next
                introw = introw + 1
                intColumn = intColumn + 1
            Loop
            ' Set only after every record has been placed in the grid.
            blnLoadFromSave = True
        End If

ExitLine:
        Exit Sub
ErrorHandler:
        LogError(Err.Description, "frmCostAuditReportFormII_LoadHorizontalSpreadDetails")
        Resume ExitLine
    End Sub

    Private Sub btnSaveDetailsCostAuditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnCloseDetailsCostAuditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.PanelDetailsCostAuditor.Visible = False
    End Sub

    Private Sub sprCostAuditor_ActiveSheetChanging(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ActiveSheetChangingEventArgs) Handles sprCostAuditor.ActiveSheetChanging

    End Sub

    ''' <summary>
    ''' Moving forward past the last cell appends a column. The new column copies the previous
    ''' column's width and its trimmed tags and starts blank, so it maps to the same record fields
    ''' when the grid is saved or reloaded.
    ''' </summary>
    Private Sub sprCostAuditor_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprCostAuditor.Advance
        Dim introw As Integer
        If e.AdvanceNext = True Then
            sprCostAuditor_Sheet1.ColumnCount = sprCostAuditor_Sheet1.ColumnCount + 1
            sprCostAuditor_Sheet1.Columns.Item(sprCostAuditor_Sheet1.ColumnCount - 1).Width = sprCostAuditor_Sheet1.Columns.Item(sprCostAuditor_Sheet1.ColumnCount - 2).Width
            For introw = 0 To sprCostAuditor_Sheet1.RowCount - 1
                sprCostAuditor_Sheet1.Cells.Item(introw, sprCostAuditor_Sheet1.ColumnCount - 1).Tag = Trim(sprCostAuditor_Sheet1.Cells.Item(introw, sprCostAuditor_Sheet1.ColumnCount - 2).Tag)
                sprCostAuditor_Sheet1.Cells.Item(introw, sprCostAuditor_Sheet1.ColumnCount - 1).Text = ""
            Next
        End If
        ' Runs whether or not a column was added, so the last column is relabelled on every
        ' advance. The column count with data is then recomputed into intSpreadColumnCount.
        sprCostAuditor_Sheet1.ColumnHeader.Columns.Item(sprCostAuditor_Sheet1.ColumnCount - 1).Label = "Cost Auditor " & sprCostAuditor_Sheet1.ColumnCount - 1
        intSpreadColumnCount = CheckTotalNoOfColumnWithData(sprCostAuditor_Sheet1)
    End Sub
#End Region

#Region "Control Level Methods"

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        PrintSpreadSheet(sprCostAuditor, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub sprCostAuditor_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCostAuditor.CellDoubleClick
        ' Column 0 holds labels, so double-clicking it loads nothing.
        If e.Column <> 0 Then
            LoadExcelData(sprCostAuditor_Sheet1, e.Row, e.Column)
        End If
    End Sub

    Private Sub sprCostAuditor_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprCostAuditor.EditChange
        blnDataChange = True
        'Enter Note Text
        txtNotetext.Text = ""
        ' PeachPuff cells are note cells. Their text is copied into txtNotetext for editing, and
        ' any other cell leaves the box empty.
        If sprCostAuditor_Sheet1.Cells.Item(e.Row, e.Column).BackColor = Color.PeachPuff Then
            txtNotetext.Text = sprCostAuditor_Sheet1.Cells.Item(e.Row, e.Column).Text
        End If
    End Sub

    Private Sub sprCostAuditor_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprCostAuditor.EnterCell
        'Show Rules and Definitions
        blnDataChange = True
        ' A row of -1 means no row is entered, so the rule, definition and note lookups are
        ' skipped.
        If e.Row = -1 Then
            Exit Sub
        End If
        Dim strTagName As String
        strTagName = ""
        ' Reads the element name that Load stored in column 0's Tag, so the rule and definition
        ' match the row whatever column is entered.
        strTagName = sprCostAuditor_Sheet1.Cells.Item(e.Row, 0).Tag.Trim
        If strTagName <> "" Then
            txtRule.Text = LoadRule(strTagName, True)
            txtDefination.Text = LoadLabelDefination(strTagName, True)
        End If

        'Enter Note Text
        txtNotetext.Text = ""
        If sprCostAuditor_Sheet1.Cells.Item(e.Row, e.Column).BackColor = Color.PeachPuff Then
            txtNotetext.Text = sprCostAuditor_Sheet1.Cells.Item(e.Row, e.Column).Text
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Cancel leaves the cell unchanged. Otherwise the note text is written back only when the
        ' active cell is a PeachPuff note cell.
        If MsgBox("This will assign the text to specified Cell! Are you sure you want to assign the changed text.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        If sprCostAuditor_Sheet1.Cells.Item(sprCostAuditor_Sheet1.ActiveRowIndex, sprCostAuditor_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            sprCostAuditor_Sheet1.Cells.Item(sprCostAuditor_Sheet1.ActiveRowIndex, sprCostAuditor_Sheet1.ActiveColumnIndex).Text = txtNotetext.Text
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Only columns from index 2 onward can be removed, so the label column and the first data
        ' column always remain. The grid must also have focus.
        If sprCostAuditor_Sheet1.ActiveColumnIndex >= 2 Then
            If Me.ActiveControl.Equals(sprCostAuditor) Then
                sprCostAuditor_Sheet1.ActiveColumn.Remove()
                blnDataChange = True
            End If
        End If
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        ' Any data column can be cleared, but the label column 0 cannot.
        If sprCostAuditor_Sheet1.ActiveColumnIndex >= 1 Then
            ClearSpreadColumn(sprCostAuditor_Sheet1, sprCostAuditor_Sheet1.ActiveColumnIndex)
            blnDataChange = True
        End If
    End Sub

    ''' <summary>
    ''' Blanks only the rows within NonEmptyRowCount of column k. When k is omitted it defaults to
    ''' 0.
    ''' </summary>
    Private Sub ClearSpreadColumn(ByRef Spread As FarPoint.Win.Spread.SheetView, Optional ByVal k As Integer = 0)
        Dim i As Integer
        For i = 0 To Spread.NonEmptyRowCount - 1
            Spread.Cells.Item(i, k).Text = ""
        Next
    End Sub

    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        If blnValidateData Then
            ' The row number in column 4 of the validation sheet's active row picks a row here,
            ' and that row's column 0 is given the color that LoadHorizontalSpreadDetails2 skips.
            ActiveSheet.Cells.Item(frmValidation.sprvalidation_Sheet1.Cells.Item(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
            sprCostAuditor_Sheet1.GrayAreaBackColor = BackColor
        End If
        frmValidation.Close()
        ValidationRow = 0
        frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width = frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width + frmValidation.sprvalidation_Sheet1.Columns.Get(2).Width
        frmValidation.sprvalidation_Sheet1.Columns.Get(2).Visible = False 'Previous Column
        frmValidation.Label2.Visible = False
        frmValidation.Label1.Visible = False

        ' A non-empty column count of 1 means only the label column has content. In that case one
        ' row with the DetailsOfCostAuditorTable label and rule is written, and validation stops
        ' before showing the validation form.
        If sprCostAuditor_Sheet1.NonEmptyColumnCount = 1 Then
            'Sending the Filter Row Number  to Validation Form
            If ValidationRow > frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                frmValidation.sprvalidation_Sheet1.RowCount = frmValidation.sprvalidation_Sheet1.RowCount + 1
            End If
            frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 0).Text = GetLabel("DetailsOfCostAuditorTable", "", True)
            frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 1).Text = LoadRule("DetailsOfCostAuditorTable", True)
            frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).GetPreferredHeight()
            ValidationRow = ValidationRow + 1
            Exit Sub
        End If
        ' Undoes the widening of column 1 done before the empty check and shows column 2 again,
        ' now headed "Member Name", for the full validation.
        frmValidation.sprvalidation_Sheet1.Columns.Get(2).Visible = True 'Previous Column
        frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width = frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width - frmValidation.sprvalidation_Sheet1.Columns.Get(2).Width
        frmValidation.sprvalidation_Sheet1.Columns.Get(2).Label = "Member Name"
        frmValidation.Label2.Visible = False
        frmValidation.Label1.Visible = True

        XBRLCostAudit.ValidateCostAuditReport(sprCostAuditor_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub
    Private Sub sprCostAuditor_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles sprCostAuditor.Change
        blnDataChange = True
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo ErrorHandler

        ' The outcome is read from blnSaved, which this call is expected to set.
        XBRLCostAudit.SaveVerticleSpreadSubTableDetail(sprCostAuditor_Sheet1, strFY, strFY, "Cost - CostAuditReport", 1)
        ' The flag is cleared only when the save succeeded, so closing after a failed save prompts
        ' again.
        If blnSaved Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If

ExitLine:
        Exit Sub
ErrorHandler:
        Call LogError(Err.Description, "frmCostAuditReportFormII_btnSaveAuditorOpinion_Click")
        Resume ExitLine
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        'Delete Data Saved
        'This function delete data saved in SqlServer
        On Error GoTo ErrorHandler

        ' Deletes every saved record for the current company, year and report type. Then it clears
        ' the sheet and hides the fill-from label, since nothing saved remains.
        If MsgBox("Do you want to delete All Data saved in the form?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New System.Data.SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            Dim cmd As SqlCommand
            StrSql = "Delete From [Cost - CostAuditReport] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString()

            cmd = New SqlCommand(StrSql, cnTpXBRL)
            cmd.Parameters.AddWithValue("@FY", strFY)
            cmd.ExecuteNonQuery()
            cmd = Nothing
            ClearSpread(sprCostAuditor_Sheet1, 0)

            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False

        End If

ExitLine:
        Exit Sub
ErrorHandler:
        LogError(Err.Description, "frmCostAuditReportFormII - btnDelete_Click")
        Resume ExitLine
    End Sub

    Private Sub btnViewChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewChange.Click
        ' The button caption serves as the view state: each click sets one of two fixed panel and
        ' grid sizes and flips the caption to the other choice.
        If btnViewChange.Text = "Large View" Then
            PanelDetailsCostAuditor.Width = 1050
            PanelDetailsCostAuditor.Height = 550
            sprCostAuditor.Width = 1020
            sprCostAuditor.Height = 510
            btnViewChange.Text = "Small View"

            PanelDetailsCostAuditor.BringToFront()
            sprCostAuditor.BringToFront()
        Else
            PanelDetailsCostAuditor.Width = 800
            PanelDetailsCostAuditor.Height = 510
            sprCostAuditor.Width = 770
            sprCostAuditor.Height = 460
            btnViewChange.Text = "Large View"

            PanelDetailsCostAuditor.Refresh()
            PanelDetailsCostAuditor.BringToFront()
            sprCostAuditor.Refresh()
            sprCostAuditor.BringToFront()
        End If
    End Sub

    Private Sub sprCostAuditor_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCostAuditor.CellClick

    End Sub
#End Region

End Class
