' Edits one company's directors' remuneration note for the current financial year and report type:
' a rich-text disclosure plus a grid of director details. Load reads the disclosure row and the
' grid, then claims the form through setFormStatus. If another user already holds the form, Save
' and Delete are disabled. Save replaces the disclosure row inside a transaction and then writes
' the grid through a shared helper. blnDataChange links grid edits to the prompt shown on closing,
' and the lock is released only when the form actually closes.
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Public Class FrmNotesDirectorRemuerationAndOtherInformatiion
  ''' <summary>
  ''' Set by any grid edit and cleared only after a save that reports success; FormClosing reads it
  ''' to decide whether to offer a save.
  ''' </summary>
  Dim blnDataChange As Boolean

  Dim i As Integer

  ''' <summary>
  ''' Passes the double-clicked cell's row and column so the shared loader can fill the sheet from
  ''' that position.
  ''' </summary>
  Private Sub SprDetailsOfDirector_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprDetailsOfDirector.CellDoubleClick

    Call XBRLCostAudit.LoadExcelData(Me.SprDetailsOfDirector_Sheet1, e.Row, e.Column)

  End Sub

  Private Sub SprDetailsOfDirector_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles SprDetailsOfDirector.EditChange
    blnDataChange = True
  End Sub

  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    ' Any error is logged and shown to the user by LogError, the transaction is rolled back and the
    ' method exits. blnDataChange then keeps its earlier value.
    On Error GoTo L1

    Dim dsDataSet As New DataSet
    Dim dtData As New DataTable
    Dim dtDataRow As DataRow
    Dim dsAdapter As SqlDataAdapter
    Dim sqlTrans As SqlTransaction = Nothing

    If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
      cnTpXBRL = New System.Data.SqlClient.SqlConnection(strRegConnectionString)
      cnTpXBRL.Open()
    End If

    Dim sqlCmdBuilder As SqlCommandBuilder
    Dim sqlcmd As SqlCommand

    ' The delete and the select below share the company, FY and report-type filter, so each
    ' combination keeps exactly one disclosure row after a save.
    StrSql = "Delete From [NotesDirectorsRemunerationAndOtherInformation] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString

    sqlTrans = cnTpXBRL.BeginTransaction()
    sqlcmd = New SqlCommand(StrSql, cnTpXBRL, sqlTrans)
    sqlcmd.Parameters.AddWithValue("@FY", If(strFY, ""))
    sqlcmd.ExecuteNonQuery()
    sqlcmd = Nothing
    ' Runs inside the same transaction right after the delete, so it returns no rows. The fill
    ' therefore yields an empty table that carries the column schema the command builder needs.
    StrSql = "Select * From [NotesDirectorsRemunerationAndOtherInformation] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
    dsAdapter = New SqlDataAdapter(StrSql, cnTpXBRL)
    dsAdapter.SelectCommand.Transaction = sqlTrans
    dsAdapter.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
    dsAdapter.Fill(dsDataSet, "NotesDirectorsRemunerationAndOtherInformation")
    dtData = dsDataSet.Tables("NotesDirectorsRemunerationAndOtherInformation")

    ' Only the key columns, the disclosure RTF and the report type are set, so the columns not
    ' assigned here are left unset by this code.
    dtDataRow = dtData.NewRow
    dtDataRow("CompanyID") = intCompanyID
    dtDataRow("FY") = strFY

    dtDataRow("DisclosureOfDirectorsAndRemunerationToDirectorsExplanatory") = rtxtDisclosure.Rtf
    dtDataRow("ReportType") = intNatureOfReport
    dtData.Rows.Add(dtDataRow)

    sqlCmdBuilder = New SqlCommandBuilder

    ' The builder derives the INSERT from the adapter's SELECT. The command must then be given the
    ' transaction explicitly, or Update would run it outside the open transaction.
    sqlCmdBuilder = New SqlCommandBuilder(dsAdapter)
    dsAdapter.InsertCommand = sqlCmdBuilder.GetInsertCommand()
    dsAdapter.InsertCommand.Transaction = sqlTrans
    dsAdapter.Update(dtData)
    sqlTrans.Commit()
    sqlTrans = Nothing

    ' The grid is saved only after the disclosure row is committed, so a failure here leaves the
    ' new disclosure in place while blnSaved reports the outcome.
    SaveHoriZontalSpreadDetailsWithHeader(Me.SprDetailsOfDirector_Sheet1, strFY, "[NotesDirectorsRemunerationAndOtherInformation-DetailsOfDirector]", -1)

    ' SaveHoriZontalSpreadDetailsWithHeader sets blnSaved; the change flag is cleared only when it saved.
    If blnSaved Then
      blnDataChange = False
      MsgBox("Saved Successfully")
    Else
      MsgBox("Data Not Saved")
    End If
L0:   Exit Sub
L1:
    Call LogError(Err.Description, "FrmNotesDirectorRemuerationAndOtherInformatiion_btnSave_Click")
    ' A transaction that was already committed has been set to Nothing, so only an uncommitted
    ' transaction is rolled back.
    If sqlTrans IsNot Nothing AndAlso sqlTrans.Connection IsNot Nothing Then sqlTrans.Rollback()
    Resume L0
  End Sub

  ''' <summary>
  ''' Reads the disclosure for the current company, FY and report type, then fills the grid from its
  ''' own table through the shared loader.
  ''' </summary>
  Private Sub LoadDirectorRemuerationAndOtherInformatiion()
    On Error GoTo L1

    Dim dsDataSet As New DataSet
    Dim dtData As New DataTable
    Dim dsDataAdapter As SqlDataAdapter


    If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
      cnTpXBRL = New System.Data.SqlClient.SqlConnection(strRegConnectionString)
      cnTpXBRL.Open()
    End If

    StrSql = "Select * From [NotesDirectorsRemunerationAndOtherInformation] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " Order by ID"
    dsDataAdapter = New SqlDataAdapter(StrSql, cnTpXBRL)
    dsDataAdapter.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
    dsDataAdapter.Fill(dsDataSet, "NotesDirectorsRemunerationAndOtherInformation")
    dtData = dsDataSet.Tables("NotesDirectorsRemunerationAndOtherInformation")
    ' With no saved row, the disclosure box keeps its current text and lblFillFrom stays hidden.
    ' With several rows, the one with the lowest ID is shown.
    If dtData.Rows.Count > 0 Then
      lblFillFrom.Visible = True
      rtxtDisclosure.Rtf = IIf(IsDBNull(dtData.Rows(0).Item("DisclosureOfDirectorsAndRemunerationToDirectorsExplanatory")), "", dtData.Rows(0).Item("DisclosureOfDirectorsAndRemunerationToDirectorsExplanatory"))
    End If
    ' The grid is loaded even when no disclosure row exists, because it lives in a separate table.
    LoadHorizontalSpreadDetailsWithHeader(Me.SprDetailsOfDirector_Sheet1, strFY, "[NotesDirectorsRemunerationAndOtherInformation-DetailsOfDirector]", -1)
L0:   Exit Sub
L1:
    Call LogError(Err.Description, "FrmNotesDirectorRemuerationAndOtherInformatiion_LoadDirectorRemuerationAndOtherInformatiion")
    Resume L0
  End Sub

  Private Sub FrmNotesDirectorRemuerationAndOtherInformatiion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If blnDataChange And btnSave.Enabled Then
      ' The save runs with the closing event's arguments. Declining it does not cancel the close,
      ' but a failed save does.
      If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Call btnSave_Click(sender, e)
        ' blnDataChange is still True when the save threw an error or the helper did not report
        ' success.
        If blnDataChange Then
          e.Cancel = True
          Exit Sub
        End If
      End If
    End If
    ' Reached only when the form really closes; this releases the claim taken by setFormStatus in
    ' Load.
    deleteFormStatus(Me.Name)
  End Sub


  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Me.MdiParent = frmMainForm

  End Sub

  ''' <summary>
  ''' Sizes the header labels to the main window, applies the shared colour, loads the data, and
  ''' then decides between editable and read-only mode.
  ''' </summary>
  Private Sub FrmNotesDirectorRemuerationAndOtherInformatiion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    On Error GoTo L1
    frmMainForm.pnlMain.Visible = True

    lblDROI.Width = frmMainForm.Width
    lblFillFrom.Width = frmMainForm.Width
    lblstatus.Width = frmMainForm.Width
    lblstatus.Location = New Point(0, lblstatus.Location.Y)
    Me.BackColor = Color.FromArgb(intRed, intGreen, intBlue)
    Me.SprDetailsOfDirector_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)

    ' Report type 0 is labelled Standalone and 1 Consolidated. Any other value leaves the title
    ' unchanged.
    If intNatureOfReport = 0 Then
      lblDROI.Text = lblDROI.Text & " ( Standalone )"
    ElseIf intNatureOfReport = 1 Then
      lblDROI.Text = lblDROI.Text & " ( Consolidated )"
    End If
    lblFY.Text = strFY

    ' Data is loaded before the ownership check, so a second user still sees the saved values,
    ' only read-only.
    Call LoadDirectorRemuerationAndOtherInformatiion()

    If GetFormStatus(Me.Name) = True Then
      btnSave.Enabled = False
      btnDelete.Enabled = False
      lblstatus.Visible = True
      lblstatus.ForeColor = Color.Red
      lblstatus.Text = "This form is already open in " & UserCompName
    Else
      Call setFormStatus(Me.Name, Me)
      lblstatus.Visible = False
    End If
L0:   Exit Sub
L1:
    Call LogError(Err.Description, "FrmNotesDirectorRemuerationAndOtherInformatiion_Load")
    ' After any load error both write buttons stay disabled, so a partly loaded form cannot be
    ' saved or deleted.
    btnSave.Enabled = False
    btnDelete.Enabled = False
    Resume L0
  End Sub

  Private Sub SprDetailsOfDirector_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles SprDetailsOfDirector.Advance
    With Me.SprDetailsOfDirector_Sheet1
      ' Fires when the user advances from the sheet's last cell. Adding a row here lets data entry
      ' continue downward without a manual insert.
      If e.AdvanceNext Then .RowCount += 1
    End With
  End Sub

  Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
    PrintSpreadSheet(Me.SprDetailsOfDirector, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")

  End Sub

  Private Sub btnViewDisclosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewDisclosure.Click
    frmDisclosure.Show()
    frmDisclosure.BringToFront()
    frmDisclosure.Text = " Disclosure : " & Me.Text & " For F.Y. " & strFY
    ' The RTF is copied at each click, so the disclosure window shows the text as it stood when
    ' the button was pressed.
    frmDisclosure.rtxtDisclosure.Rtf = rtxtDisclosure.Rtf
  End Sub

  Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
    On Error GoTo L1
    Dim sqlCmd As SqlCommand
    If MsgBox("Do you want to delete All Data saved in the " & lblDROI.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


      If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
        cnTpXBRL = New System.Data.SqlClient.SqlConnection(strRegConnectionString)
        cnTpXBRL.Open()
      End If

      ' The two deletes run without a transaction. If the second one fails, the disclosure row is
      ' already gone while the grid rows remain.
      StrSql = "Delete From [NotesDirectorsRemunerationAndOtherInformation] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
      sqlCmd = New SqlCommand(StrSql, cnTpXBRL)
      sqlCmd.Parameters.AddWithValue("@FY", If(strFY, ""))
      sqlCmd.ExecuteNonQuery()
      sqlCmd = Nothing

      StrSql = "Delete From [NotesDirectorsRemunerationAndOtherInformation-DetailsOfDirector] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
      sqlCmd = New SqlCommand(StrSql, cnTpXBRL)
      sqlCmd.Parameters.AddWithValue("@FY", If(strFY, ""))
      sqlCmd.ExecuteNonQuery()
      sqlCmd = Nothing

      rtxtDisclosure.Text = ""
      ' Only cell text is cleared. The grid keeps its row count and formatting.
      Call ClearSpread(SprDetailsOfDirector_Sheet1)


      MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)

      lblFillFrom.Visible = False
    End If
L0:   Exit Sub
L1:
    Call LogError(Err.Description, "FrmNotesDirectorRemuerationAndOtherInformatiion - btnDelete_Click")
    Resume L0
  End Sub

  Private Sub ClearSpread(ByRef Spread As FarPoint.Win.Spread.SheetView)
    Dim intRow As Integer
    Dim intColumn As Integer
    ' NonEmptyRowCount bounds the loop, so rows after the last filled one are not visited. For
    ' example, data in rows 0 to 2 gives a count of 3 and clears rows 0, 1 and 2.
    For intRow = 0 To Spread.NonEmptyRowCount - 1
      For intColumn = 0 To Spread.ColumnCount - 1
        Spread.Cells(intRow, intColumn).Text = ""
      Next
    Next
  End Sub

  Private Sub SprDetailsOfDirector_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SprDetailsOfDirector.KeyDown
    Dim intRow As Integer
    Dim intCol As Integer

    intRow = SprDetailsOfDirector_Sheet1.ActiveRowIndex
    intCol = SprDetailsOfDirector_Sheet1.ActiveColumnIndex
    ' Either Delete or Escape empties the active cell, but only when it is selected and not
    ' locked, so locked cells are left as they are.
    If e.KeyCode = Windows.Forms.Keys.Delete Or e.KeyCode = Windows.Forms.Keys.Escape Then
      If SprDetailsOfDirector_Sheet1.IsSelected(intRow, intCol) And SprDetailsOfDirector_Sheet1.Cells(intRow, intCol).Locked = False Then
        SprDetailsOfDirector_Sheet1.Cells(intRow, intCol).ResetText()
      End If
    End If
  End Sub

  Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
    frmCINDINDetails.Show()
    frmCINDINDetails.BringToFront()
  End Sub

  Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click

    ' Before validating again, the cell flagged in the validation list is reset. Its row is read
    ' from column 4 and its column from column 5 of the list's active row, and the first cell of
    ' that row is repainted.
    If blnValidateData Then
      ActiveSheet.Cells(CInt(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value), CInt(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value)).BackColor = Color.White
      ActiveSheet.Cells(CInt(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value), 0).BackColor = Color.FromArgb(192, 192, 255)
    End If
    ' The validation window is closed and reopened so it shows the results of the fresh
    ' ValidatePLDetailTable run.
    frmValidation.Close()
    ValidatePLDetailTable(Me.SprDetailsOfDirector_Sheet1, strFY)
    frmValidation.Show()
    frmValidation.BringToFront()
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    On Error GoTo L1

    Dim dsDataSet As New DataSet
    Dim dtData As New DataTable
    Dim dsDataAdapter As SqlDataAdapter


    If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
      cnTpXBRL = New System.Data.SqlClient.SqlConnection(strRegConnectionString)
      cnTpXBRL.Open()
    End If

    ' Clears data across the whole sheet while keeping formatting, so stale rows do not survive a
    ' shorter director list.
    SprDetailsOfDirector_Sheet1.ClearRange(0, 0, SprDetailsOfDirector_Sheet1.RowCount, SprDetailsOfDirector_Sheet1.ColumnCount, True)

    StrSql = "Select * From [Director Details]  Where CompanyID = " & intCompanyID.ToString
    dsDataAdapter = New SqlDataAdapter(StrSql, cnTpXBRL)
    dsDataAdapter.Fill(dsDataSet, "Director Details")
    dtData = dsDataSet.Tables("Director Details")
    Dim intRow As Integer
    For intRow = 0 To dtData.Rows.Count - 1
      ' Keeps one spare row after the last filled one. For example, with RowCount 3, writing row 2
      ' raises RowCount to 4.
      If intRow >= SprDetailsOfDirector_Sheet1.RowCount - 1 Then
        SprDetailsOfDirector_Sheet1.RowCount = SprDetailsOfDirector_Sheet1.RowCount + 1
      End If
            SprDetailsOfDirector_Sheet1.Cells(intRow, 0).Text = IIf(IsDBNull(dtData.Rows(intRow).Item("FirstName")), "", dtData.Rows(intRow).Item("FirstName"))
            ' The parts of the name are always joined with single spaces, so a null middle name
            ' leaves a double space, as in "A  B".
            SprDetailsOfDirector_Sheet1.Cells(intRow, 0).Text = SprDetailsOfDirector_Sheet1.Cells(intRow, 0).Text & " " & IIf(IsDBNull(dtData.Rows(intRow).Item("MiddleName")), "", dtData.Rows(intRow).Item("MiddleName"))
            SprDetailsOfDirector_Sheet1.Cells(intRow, 0).Text = SprDetailsOfDirector_Sheet1.Cells(intRow, 0).Text & " " & IIf(IsDBNull(dtData.Rows(intRow).Item("LastName")), "", dtData.Rows(intRow).Item("LastName"))
            ' Columns 0 to 4 hold the name, DIN, date of birth, designation and qualification, in
            ' that order.
            SprDetailsOfDirector_Sheet1.Cells(intRow, 1).Text = IIf(IsDBNull(dtData.Rows(intRow).Item("DIN")), "", dtData.Rows(intRow).Item("DIN"))
            SprDetailsOfDirector_Sheet1.Cells(intRow, 2).Text = IIf(IsDBNull(dtData.Rows(intRow).Item("DOB")), "", dtData.Rows(intRow).Item("DOB"))
            SprDetailsOfDirector_Sheet1.Cells(intRow, 3).Text = IIf(IsDBNull(dtData.Rows(intRow).Item("Designation")), "", dtData.Rows(intRow).Item("Designation"))
            SprDetailsOfDirector_Sheet1.Cells(intRow, 4).Text = IIf(IsDBNull(dtData.Rows(intRow).Item("Qualification")), "", dtData.Rows(intRow).Item("Qualification"))
    Next
L0:   Exit Sub
L1:
    Call LogError(Err.Description, "frmCompanyIndex _ LoadDirectorDetails")
    Resume L0
  End Sub

  Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
    ' A row is removed only while the grid has focus, so the menu item does nothing from other
    ' controls.
    If ActiveControl.Equals(SprDetailsOfDirector) Then
      SprDetailsOfDirector_Sheet1.ActiveRow.Remove()
    End If
  End Sub

  Private Sub SprDetailsOfDirector_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprDetailsOfDirector.CellClick

  End Sub

  ''' <summary>
  ''' Enforces sequential entry. Editing a row other than the first is undone when any of columns 0
  ''' to 6 in the row above is empty.
  ''' </summary>
  Private Sub SprDetailsOfDirector_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles SprDetailsOfDirector.Change
    Dim blnAlert As Boolean
    Dim intHeight As Integer
    Dim intCol As Integer
    intCol = 0


    If e.Row < 1 Then
      GoTo l0
    End If

    ' The Do loop only scans for the edited column among columns 0 to 5, so edits in column 6 or
    ' beyond are never checked.
    Do While intCol <> 6
      If intCol = e.Column Then
        For intHeight = 0 To 6
          ' For example, an edit at row 3, column 2 while row 2, column 4 is empty clears the new
          ' value and triggers the alert. Exit Do leaves both loops at once.
          If SprDetailsOfDirector_Sheet1.Cells(e.Row - 1, intHeight).Text = "" Then
            blnAlert = True
            SprDetailsOfDirector_Sheet1.Cells(e.Row, e.Column).Text = ""
            Exit Do
          End If
        Next
        intCol = intCol + 1
      Else
        intCol = intCol + 1
      End If
      If blnAlert = True Then
        Exit Do
      End If
    Loop
    If blnAlert Then
      MsgBox("Value Must be Present in Last Row, Please Enter Values for Member in Sequential Order")
    End If
l0:
  End Sub
End Class
