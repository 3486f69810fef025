''' <summary>
''' A form for entering the details of material consumed in the abridged cost statement. Its grid is
''' filled and saved through shared helpers, keyed on the table name and on the year chosen in
''' cboFY. Grid edits and product lookups set blnDataChange, a successful save clears it, and
''' closing checks it. Opening the form claims it through setFormStatus, and closing releases it
''' with deleteFormStatus. While another session holds the form, this instance opens with the grid,
''' save and delete disabled.
''' </summary>
Public Class frmCostAbridgeCostDetaildOfMeterialConsumed

    Dim DiscloserFY As String
    ''' <summary>
    ''' This flag is set by grid edits and combo selection, cleared after a successful save, and
    ''' checked on closing.
    ''' </summary>
    Dim blnDataChange As Boolean

    ''' <summary>
    ''' Makes the form an MDI child of frmMainForm, so it opens inside the main window.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMainForm
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo L1
        Dim csmd As SqlClient.SqlCommand
        If MsgBox("Do you want to delete All Data saved in the form?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The shared connection cnTpXBRL is rebuilt from strRegConnectionString only when it
            ' is Closed or Broken; an open connection is reused as it is.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If

            ' Removes every saved row for this company, strFY, report type and the year shown in
            ' cboFY (the YearDetail the grid was loaded and saved under), not just the visible rows.
            StrSql = "Delete From [Cost - AbridgedCostStatementDetailsOfMaterialConsumed] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail"
            csmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            csmd.Parameters.AddWithValue("@CompanyID", intCompanyID)
            csmd.Parameters.AddWithValue("@FY", strFY)
            csmd.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            csmd.Parameters.AddWithValue("@YearDetail", cboFY.Text)
            csmd.ExecuteNonQuery()
            csmd = Nothing
            ' The grid is cleared only after the delete succeeds. If any earlier step fails,
            ' control jumps to L1, and the grid keeps its rows and no success message appears.
            sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
L0:
        Exit Sub
' Errors are logged and the method exits through L0, so the user sees no message about the
' failure.
L1:
        LogError(Err.Description, "frmCostAbridgeCostDetaildOfMaterialConsumed - btnDelete_Click")
        Resume L0
    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' The printout title is the form caption followed by strFY, not the year chosen in cboFY.
        PrintSpreadSheet(sprAbridgedCost, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo L1
        ' Saving uses the same table name, cboFY year and trailing argument 2 as the load calls.
        ' Success is read afterwards from the global blnSaved, not from a return value.
        SaveHoriZontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfMaterialConsumed]", 2)
        ' Only a successful save clears blnDataChange, so after a failed save, closing still
        ' offers to save.
        If blnSaved = True Then
            blnDataChange = False
            MsgBox("Saved Successfully", MsgBoxStyle.OkOnly)
        Else
            MsgBox("Data not Saved", MsgBoxStyle.OkOnly)
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmCostAbridgeCostDetaildOfMaterialConsumed_ btnSave_Click")
        Resume L0
    End Sub

    Private Sub frmCostAbridgeCostDetaildOfMeterialConsumed_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when there are changes and saving is enabled, so a view-only
        ' instance never asks. Closing is never cancelled: answering No discards the edits, and
        ' deleteFormStatus runs after the optional save either way.
        If blnDataChange = True AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
            End If
        End If
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub frmCostAbridgeCostDetaildOfMaterialConsumed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L1

        frmMainForm.pnlMain.Visible = True
        lblFormName.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width

        lblstatus.Location = New Point(0, lblstatus.Location.Y)

        Me.BackColor = Color.FromArgb(CByte(intRed), CByte(intGreen), CByte(intBlue))
        sprAbridgedCost_Sheet1.GrayAreaBackColor = Me.BackColor

        Dim strDimension As String = ""

        Dim intDimension As Integer = -1


        If intNatureOfReport = 0 Then
            lblFormName.Text = lblFormName.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblFormName.Text = lblFormName.Text & " ( Consolidated )"
        End If

        ' When GetFormStatus reports the form as already held, this instance becomes view-only.
        ' Otherwise setFormStatus registers it, and closing releases it.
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

        ' If this changes the index, cboFY_SelectedIndexChanged also clears and loads the grid.
        ' Each load starts from a cleared grid, so the explicit load below leaves the same rows.
        cboFY.SelectedIndex = 0
        sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
        LoadHorizontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfMaterialConsumed]", 2)
        ' lblFillFrom is shown when the global blnLoadFromSave is True after the load call.
        If blnLoadFromSave = True Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If

L0:
        Exit Sub
' If loading fails, save and delete are disabled, so a partly loaded grid cannot be written or
' deleted.
L1:
        LogError(Err.Description, "frmCostAbridgeCostDetaildOfMaterialConsumed_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume L0
    End Sub


    ''' <summary>
    ''' Switching years throws away the grid's current contents without asking, even when
    ''' blnDataChange is set, and loads the rows saved for the new year.
    ''' </summary>
    Private Sub cboFY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFY.SelectedIndexChanged
        sprAbridgedCost_Sheet1.ClearRange(0, 0, sprAbridgedCost_Sheet1.RowCount, sprAbridgedCost_Sheet1.ColumnCount, True)
        LoadHorizontalSpreadDetailsWithHeader(sprAbridgedCost_Sheet1, cboFY.Text, "[Cost - AbridgedCostStatementDetailsOfMaterialConsumed]", 2)
    End Sub

    ''' <summary>
    ''' Moving forward past the last cell adds one row, so the user can keep typing new entries. For
    ''' example, a 5-row grid becomes 6 rows.
    ''' </summary>
    Private Sub sprAbridgedCost_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprAbridgedCost.Advance
        If e.AdvanceNext = True Then
            sprAbridgedCost_Sheet1.RowCount = sprAbridgedCost_Sheet1.RowCount + 1
        End If
    End Sub

    Private Sub sprAbridgedCost_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAbridgedCost.CellDoubleClick
        LoadExcelData(sprAbridgedCost_Sheet1, e.Row, e.Column)
    End Sub

    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        ' Validation needs at least one non-empty row; an empty grid only shows a prompt.
        If sprAbridgedCost_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        Dim strtemp As Object
        ' Before the validation form is rebuilt, the cell named by the active row of its grid (row
        ' from column 4, column from column 5) gets back a colour chosen by the value in column 5.
        ' Values 1 or 3 give PeachPuff, 8 gives light blue, 9 gives LightCyan, and anything else
        ' gives white.
        If blnValidateData = True Then
            strtemp = frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value
            If strtemp = 1 OrElse strtemp = 3 Then
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.PeachPuff
            ElseIf strtemp = 8 Then
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.FromArgb(195, 225, 255)
            ElseIf strtemp = 9 Then
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.LightCyan
            Else
                ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.White
            End If
        End If


        ' The validation form is closed, ValidateCostAuditReport runs on this grid, and then the
        ' form is shown again on top.
        frmValidation.Close()
        ValidateCostAuditReport(sprAbridgedCost_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Acts only when the grid has focus. The active row leaves the grid only; nothing is sent
        ' to the database here and blnDataChange is not set.
        If Me.ActiveControl.Equals(sprAbridgedCost) Then
            sprAbridgedCost_Sheet1.ActiveRow.Remove()
        End If
    End Sub

    ''' <summary>
    ''' Change reports committed cell edits and EditChange reports typing inside an editor; both
    ''' mark the form as changed.
    ''' </summary>
    Private Sub sprAbridgedCost_Change(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles sprAbridgedCost.Change
        blnDataChange = True
    End Sub

    Private Sub sprAbridgedCost_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprAbridgedCost.EditChange
        blnDataChange = True
    End Sub

    Private Sub sprAbridgedCost_ComboCloseUp(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprAbridgedCost.ComboCloseUp
        On Error GoTo L1
        blnDataChange = True
        ' Only column 0, the product name, triggers the lookup that fills the group code in column
        ' 1.
        If e.Column = 0 Then
            Dim FindRecord As SqlClient.SqlDataAdapter
            Dim ds As New DataSet
            Dim dt As New DataTable
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            StrSql = "Select GroupCode,NameOfProduct,CETA From [Cost - ProductOrActivityGroupFindAnnexure] Where NameOfProduct Like @NameOfProduct"
            FindRecord = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
            ' The trimmed cell text is passed to LIKE with no wildcards added, so only names equal
            ' to it match, unless the text itself contains wildcard characters.
            FindRecord.SelectCommand.Parameters.AddWithValue("@NameOfProduct", sprAbridgedCost_Sheet1.Cells(e.Row, 0).Text.Trim)
            ds.Clear()
            dt.Clear()
            FindRecord.Fill(ds, "Find")
            dt = ds.Tables("Find")
            ' Each returned row overwrites column 1, so the last row's GroupCode is kept. For
            ' example, matches with codes A then B leave B.
            For intRow As Integer = 0 To dt.Rows.Count - 1
                sprAbridgedCost_Sheet1.Cells(e.Row, 1).Text = dt.Rows(intRow).Item("GroupCode")
            Next
            ' When nothing matches, column 1 is cleared, so no group code from an earlier product
            ' remains.
            If dt.Rows.Count = 0 Then
                sprAbridgedCost_Sheet1.Cells(e.Row, 1).Text = ""
            End If
        End If
L0:
        Exit Sub
' Lookup errors are logged and the handler exits, leaving column 1 as it was.
L1:
        LogError(Err.Description, "frmCostAbridgeCostDetaildOfMeterialConsumed_sprAbridgedCost_ComboCloseUp")
        Resume L0
    End Sub

    Private Sub sprAbridgedCost_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAbridgedCost.CellClick

    End Sub
End Class
