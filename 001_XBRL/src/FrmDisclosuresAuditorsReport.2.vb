' Loads saved records from a SQL Server table into a spread sheet, with each record in its own
' column. It also sends cell double-clicks to LoadExcelData, connects the delete buttons to
' DeleteTableDetails, and validates the grids by filling the shared frmValidation sheet. Every
' validation handler closes frmValidation, adds its findings at the shared ValidationRow counter,
' and then shows the form again and brings it to the front. blnValidateData, blnLoadFromSave,
' blnDataChange and the connection cnTpXBRL are shared with other code.
Partial Public Class FrmDisclosuresAuditorsReport
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each database row becomes one column of Spread, and each sheet row's header Tag names the
    ''' field to read. The introw argument is reset to 0 before it is used, so the value the caller
    ''' passes has no effect on the result.
    ''' </summary>
    Public Sub LoadHorizontalSpreadDetails2(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableNameToSave As String, ByVal introw As Integer)
    
    ' Any run-time error in the body jumps to L1, which logs it and returns, so columns already
    ' filled stay filled.
    On Error GoTo L1
    Dim irowCount As Integer
    Dim Mydataadapter As SqlClient.SqlDataAdapter
    Dim Mydatarow As DataRow
    Dim myDataSet As New DataSet
    Dim myDataTable As New DataTable

    ' Cleared first and set again only when at least one saved record was read, so after the call
    ' it tells whether saved data was found for this year and report type.
    blnLoadFromSave = False
        ' The shared connection is rebuilt from strRegConnectionString when it is closed or
        ' broken, and any other state is reused as it is.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' Company ID and report type are placed in the text as numbers, while year detail and FY
        ' are bound as parameters; ordering by ID fixes which record lands in which column.
        strSql = "Select * From " & TableNameToSave & " Where CompanyID =" & intCompanyID.ToString & " And YearDetail = @YearDetail And FY = @FY And ReportType = " & intNatureOfReport.ToString & " Order by ID"
    Mydataadapter = New SqlClient.SqlDataAdapter(strSql, cnTpXBRL)
    ' A null FY argument or a null TPXBRL.strFY is bound as an empty string.
    Mydataadapter.SelectCommand.Parameters.AddWithValue("@YearDetail", If(FY, ""))
    Mydataadapter.SelectCommand.Parameters.AddWithValue("@FY", If(TPXBRL.strFY, ""))
    Mydataadapter.Fill(myDataSet, TableNameToSave)
    myDataTable = myDataSet.Tables(TableNameToSave)
    ' irowCount is the target column, not a row, and it starts at 1 so column 0 is never written.
    ' For example, the third record read fills column 3.
    irowCount = 1
    introw = 0
        If myDataTable.Rows.Count > 0 Then
            While introw <= myDataTable.Rows.Count - 1
                Mydatarow = myDataTable.Rows(introw)
                Dim strcolheader As String
                For icounter As Integer = 0 To Spread.RowCount - 1
                    ' Cells with a gray (224,224,224) or lavender (192,192,255) background are
                    ' skipped and keep their current text; the validate handlers paint flagged
                    ' cells in column 0 with that same lavender.
                    If Spread.Cells.Item(icounter, irowCount).BackColor <> Color.FromArgb(224, 224, 224) Then
                        If Spread.Cells.Item(icounter, irowCount).BackColor <> Color.FromArgb(192, 192, 255) Then
                            ' The field name always comes from sprAuditorOpinion_Sheet1's row
                            ' headers, whichever sheet is passed as Spread, so the two sheets must
                            ' list their fields in the same row order.
                            strcolheader = sprAuditorOpinion_Sheet1.RowHeader.Rows.Item(icounter).Tag.Trim
                            ' A DBNull field shows as blank. A Tag that names no column in the
                            ' table raises an error, and the handler at L1 ends the load there.
                            Spread.Cells.Item(icounter, irowCount).Text = IIf(IsDBNull(Mydatarow(strcolheader)) = True, "", Mydatarow(strcolheader))
                        End If
                    End If
                Next
                introw += 1

                irowCount += 1
            End While
            blnLoadFromSave = True
        End If
L0:
        Exit Sub
' Resume L0 clears the error and leaves through the single exit at L0.
L1:
        LogError(Err.Description, "frmDisclosureAuditorsReport_LoadHorizontalSpreadDetails")
        Resume L0
    End Sub

''' <summary>
''' Unlike the other two grids, a double-click in column 0 of this grid is also passed on.
''' </summary>
Private Sub SprDetailsAuditor_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprDetailsAuditor.CellDoubleClick
        LoadExcelData(SprDetailsAuditor_Sheet1, e.Row, e.Column)
    End Sub

    ''' <summary>
    ''' Column 0 is ignored, and any other cell is handed to LoadExcelData with its row and column.
    ''' </summary>
    Private Sub sprAuditorOpinion_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAuditorOpinion.CellDoubleClick
        If e.Column = 0 Then Exit Sub
        LoadExcelData(sprAuditorOpinion_Sheet1, e.Row, e.Column)
    End Sub

Private Sub sprDisclosure_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDisclosure.CellDoubleClick
        If e.Column = 0 Then Exit Sub
        LoadExcelData(sprDisclosure_Sheet1, e.Row, e.Column)
    End Sub

    ''' <summary>
    ''' Each delete button passes its grid, DiscloserFY and the table that grid is stored in; the
    ''' final argument is 1 for the opinion grid and 0 for the details grid.
    ''' </summary>
    Private Sub btnDeleteAuditorOpinion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAuditorOpinion.Click
        DeleteTableDetails(sprAuditorOpinion_Sheet1, DiscloserFY, "DetailsAuditorOpinionFY12", 1)
    End Sub

    Private Sub btnDeleteDetailsRegardingAuditors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDetailsRegardingAuditors.Click
        DeleteTableDetails(SprDetailsAuditor_Sheet1, DiscloserFY, "DetailsAuditorFY12", 0)
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' If a validation list is already open, the row index stored in column 4 of its active
        ' entry is used to repaint column 0 of that row in ActiveSheet lavender before the list is
        ' rebuilt.
        If blnValidateData = True Then
            ActiveSheet.Cells.Item(My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(My.Forms.frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
        End If

        ' The form is closed before ValidateSheet and shown after it, so the list shows only the
        ' results of this run.
        My.Forms.frmValidation.Close()
        ValidateSheet(sprDisclosure_Sheet1)

        My.Forms.frmValidation.Show()
        My.Forms.frmValidation.BringToFront()
    End Sub

    Private Sub btnValidateDataDetailsRegardingAuditors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataDetailsRegardingAuditors.Click
        ' A sheet with no non-empty rows is not validated; the user is prompted and the handler
        ' stops.
        If SprDetailsAuditor_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter data and then Validate")
            Exit Sub
        End If

        If blnValidateData = True Then
            ' Here both the row (column 4) and the column (column 5) stored in the active
            ' validation entry locate the cell, and that cell is reset to white.
            ActiveSheet.Cells.Item(My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(My.Forms.frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(My.Forms.frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.White
        End If

        My.Forms.frmValidation.Close()

        ValidateBSDetailTable(SprDetailsAuditor_Sheet1, DiscloserFY)

        My.Forms.frmValidation.Show()
        My.Forms.frmValidation.BringToFront()
    End Sub

    Private Sub btnValidateDataAuditorOpinion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataAuditorOpinion.Click
        If blnValidateData = True Then
            ActiveSheet.Cells.Item(My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(My.Forms.frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
        End If

        Dim irow As Integer
        Dim iCol As Integer
        Dim blnData As Boolean

        ' Exit For leaves only the column loop, but once blnData is true it stays true, so one
        ' filled cell in columns 1 onward anywhere in the non-empty rows is enough to continue.
        For irow = 0 To sprAuditorOpinion_Sheet1.NonEmptyRowCount - 1
            For iCol = 1 To sprAuditorOpinion_Sheet1.ColumnCount - 1
                If sprAuditorOpinion_Sheet1.Cells.Item(irow, iCol).Text <> "" Then
                    blnData = True
                    Exit For
                End If
            Next
        Next

        If blnData = False Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If

        My.Forms.frmValidation.Close()


        For irow = 0 To sprAuditorOpinion_Sheet1.NonEmptyRowCount - 1

            Select Case irow
                ' These row indices are mandatory. Such a row is reported when columns 1 to 4 are
                ' all blank; for example, row 8 with nothing entered produces an "It is Mandatory"
                ' entry.
                Case 0, 4, 8, 13, 14, 15, 16, 17, 18, 19, 20, 23, 24, 25, 26, 31, 32, 33, 34, 35, 36, 37, 38

                    If sprAuditorOpinion_Sheet1.Cells.Item(irow, 1).Text = "" And sprAuditorOpinion_Sheet1.Cells.Item(irow, 2).Text = "" And sprAuditorOpinion_Sheet1.Cells.Item(irow, 3).Text = "" And sprAuditorOpinion_Sheet1.Cells.Item(irow, 4).Text = "" Then
                        ' ValidationRow is not reset in this handler, so entries are appended
                        ' after earlier ones, and the grid grows by one row whenever the counter
                        ' passes its last row.
                        If ValidationRow > My.Forms.frmValidation.sprvalidation_Sheet1.RowCount - 1 Then My.Forms.frmValidation.sprvalidation_Sheet1.RowCount += 1
                        My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 0).Text = Trim(sprAuditorOpinion_Sheet1.Cells.Item(irow, 0).Text)
                        My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 1).Text = "It is Mandatory"
                        ' The source row index is stored as text in column 4, where the validate
                        ' handlers read it back to recolor the cell.
                        My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 4).Text = irow.ToString
                        My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).Height = My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).GetPreferredHeight
                        ValidationRow = ValidationRow + 1
                    End If
            End Select

            ' At most one of columns 1 to 4 may hold a value. The first filled column picks the
            ' branch, and any other filled column adds one entry. For example, with columns 2 and
            ' 4 filled the branch at 155 runs and finds column 4, so the row gets a single entry.
            If sprAuditorOpinion_Sheet1.Cells.Item(irow, 1).Text <> "" Then
                If sprAuditorOpinion_Sheet1.Cells.Item(irow, 2).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 3).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 4).Text <> "" Then
                    If ValidationRow > My.Forms.frmValidation.sprvalidation_Sheet1.RowCount - 1 Then My.Forms.frmValidation.sprvalidation_Sheet1.RowCount += 1
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 0).Text = Trim(sprAuditorOpinion_Sheet1.Cells.Item(irow, 0).Text)
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 1).Text = "In case a line item is provided for any member then the same line item cannot be provided against any other member i.e For any element, value of only one member can be entered"
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 4).Text = irow.ToString
                    My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).Height = My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).GetPreferredHeight
                    ValidationRow = ValidationRow + 1
                End If
            ElseIf sprAuditorOpinion_Sheet1.Cells.Item(irow, 2).Text <> "" Then
                If sprAuditorOpinion_Sheet1.Cells.Item(irow, 1).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 3).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 4).Text <> "" Then
                    If ValidationRow > My.Forms.frmValidation.sprvalidation_Sheet1.RowCount - 1 Then My.Forms.frmValidation.sprvalidation_Sheet1.RowCount += 1
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 0).Text = Trim(sprAuditorOpinion_Sheet1.Cells.Item(irow, 0).Text)
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 1).Text = "In case a line item is provided for any member then the same line item cannot be provided against any other member i.e For any element, value of only one member can be entered"
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 4).Text = irow.ToString
                    My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).Height = My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).GetPreferredHeight
                    ValidationRow = ValidationRow + 1
                End If
            ElseIf sprAuditorOpinion_Sheet1.Cells.Item(irow, 3).Text <> "" Then
                If sprAuditorOpinion_Sheet1.Cells.Item(irow, 1).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 2).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 4).Text <> "" Then
                    If ValidationRow > My.Forms.frmValidation.sprvalidation_Sheet1.RowCount - 1 Then My.Forms.frmValidation.sprvalidation_Sheet1.RowCount += 1
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 0).Text = Trim(sprAuditorOpinion_Sheet1.Cells.Item(irow, 0).Text)
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 1).Text = "In case a line item is provided for any member then the same line item cannot be provided against any other member i.e For any element, value of only one member can be entered"
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 4).Text = irow.ToString
                    My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).Height = My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).GetPreferredHeight
                    ValidationRow = ValidationRow + 1
                End If
            ElseIf sprAuditorOpinion_Sheet1.Cells.Item(irow, 4).Text <> "" Then
                If sprAuditorOpinion_Sheet1.Cells.Item(irow, 1).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 2).Text <> "" Or sprAuditorOpinion_Sheet1.Cells.Item(irow, 3).Text <> "" Then
                    If ValidationRow > My.Forms.frmValidation.sprvalidation_Sheet1.RowCount - 1 Then My.Forms.frmValidation.sprvalidation_Sheet1.RowCount += 1
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 0).Text = Trim(sprAuditorOpinion_Sheet1.Cells.Item(irow, 0).Text)
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 1).Text = "In case a line item is provided for any member then the same line item cannot be provided against any other member i.e For any element, value of only one member can be entered"
                    My.Forms.frmValidation.sprvalidation_Sheet1.Cells.Item(ValidationRow, 4).Text = irow.ToString
                    My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).Height = My.Forms.frmValidation.sprvalidation_Sheet1.Rows.Item(ValidationRow).GetPreferredHeight
                    ValidationRow = ValidationRow + 1
                End If
            End If

        Next


        ' Column 1 takes on column 2's width and column 2 is hidden, which gives the long messages
        ' room.
        My.Forms.frmValidation.sprvalidation_Sheet1.Columns.Item(1).Width = My.Forms.frmValidation.sprvalidation_Sheet1.Columns.Item(2).Width + My.Forms.frmValidation.sprvalidation_Sheet1.Columns.Item(1).Width
        My.Forms.frmValidation.sprvalidation_Sheet1.Columns.Item(2).Visible = False

        ' ValidateBSDetailTable then checks the same sheet before the form is shown.
        ValidateBSDetailTable(sprAuditorOpinion_Sheet1, DiscloserFY)

        My.Forms.frmValidation.Show()
        My.Forms.frmValidation.BringToFront()
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' A row is removed only when the details grid has the focus, so the menu item does nothing
        ' on the other grids.
        If Me.ActiveControl.Equals(SprDetailsAuditor) Then
            SprDetailsAuditor_Sheet1.ActiveRow.Remove()

        End If
    End Sub

    ''' <summary>
    ''' The disclosure text is copied as RTF so its formatting carries over, and the caption
    ''' combines this form's title with strFY.
    ''' </summary>
    Private Sub btnViewDisclosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewDisclosure.Click
        My.Forms.frmDisclosure.Show()
        My.Forms.frmDisclosure.BringToFront()
        My.Forms.frmDisclosure.Text = " Disclosure : " & Me.Text & " For F.Y. " & strFY
        My.Forms.frmDisclosure.rtxtDisclosure.Rtf = rtxtDisclosure.Rtf
    End Sub

    Private Sub rtxtDisclosure_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtxtDisclosure.TextChanged
        ' Only typing (the box has the focus) is a change; the load and Delete fill it unfocused.
        If rtxtDisclosure.Focused Then blnDataChange = True
    End Sub

End Class
