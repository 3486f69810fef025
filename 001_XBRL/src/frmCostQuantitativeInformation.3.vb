' Event handlers for a spreadsheet grid where each data column after the label column 0 is one
' product or activity group, and each row holds one item. Choosing a year clears the grid and
' reloads the stored table under a fixed table name, and the save handler writes the grid back
' under that same name. Moving into a cell fills the rule, definition and note boxes from the
' row's column 0 Tag. Edits from the grid, the combo box and the column menu set the shared
' blnDataChange flag. Validation checks for an empty column and then fills and shows the shared
' frmValidation form.
Imports FarPoint.Win.Spread.Model
Partial Public Class frmCostQuantitativeInformation
    Inherits System.Windows.Forms.Form

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click


        ' Cancel leaves the grid untouched, and the note text is written only after confirmation.
        If MsgBox("This will assign the text to specified Cell! Are you sure you want to assign the changed text.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ' The PeachPuff back colour marks cells that accept note text, so pressing the button on
        ' any other cell changes nothing.
        If sprProductOrActivityGroup_Sheet1.Cells(sprProductOrActivityGroup_Sheet1.ActiveRowIndex, sprProductOrActivityGroup_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            sprProductOrActivityGroup_Sheet1.Cells(sprProductOrActivityGroup_Sheet1.ActiveRowIndex, sprProductOrActivityGroup_Sheet1.ActiveColumnIndex).Text = txtNotetext.Text
        End If
    End Sub

    Private Sub btnCloseTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grpProductOrActivityGroup.Visible = False
    End Sub


    Private Sub btnPreviewPrintTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The title is the form caption joined to strFY, whereas btnPreviewPrint uses the year
        ' chosen in cboFY.
        TPXBRL.PrintSpreadSheet(sprProductOrActivityGroup, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub btnSaveTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The table name string must match the one in cboFY_SelectedIndexChanged, or the saved
        ' detail will not be found when a year is loaded.
        SaveVerticleSpreadSubTableDetail(sprProductOrActivityGroup_Sheet1, strFY, DiscloserFY, "Cost - QuantitativeInformationofProductOrActivityGroupDetails", 1)
        MsgBox("Saved Successfully")
    End Sub

    Private Sub sprProductOrActivityGroup_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprProductOrActivityGroup.Advance
        Dim c As Short
        Dim d As Short
        ' Moving forward past the last column appends a new group column shaped like column 1.
        ' Column 1's cells are copied into the new last column, and then every row's text is
        ' blanked, so the new column keeps column 1's cell settings without its values. Width and
        ' label are taken from the column before it.
        If e.AdvanceNext Then
            sprProductOrActivityGroup_Sheet1.ColumnCount = sprProductOrActivityGroup_Sheet1.ColumnCount + 1
            Me.sprProductOrActivityGroup_Sheet1.CopyRange(0, 1, 0, Me.sprProductOrActivityGroup_Sheet1.ColumnCount - 1, Me.sprProductOrActivityGroup_Sheet1.RowCount, 1, False)
            Me.sprProductOrActivityGroup_Sheet1.Columns(sprProductOrActivityGroup_Sheet1.ColumnCount - 1).Width = Me.sprProductOrActivityGroup_Sheet1.Columns(sprProductOrActivityGroup_Sheet1.ColumnCount - 2).Width
            Me.sprProductOrActivityGroup_Sheet1.Columns(sprProductOrActivityGroup_Sheet1.ColumnCount - 1).Label = Me.sprProductOrActivityGroup_Sheet1.Columns(sprProductOrActivityGroup_Sheet1.ColumnCount - 2).Label
            For c = 0 To Me.sprProductOrActivityGroup_Sheet1.RowCount - 1
                sprProductOrActivityGroup_Sheet1.Cells(c, sprProductOrActivityGroup_Sheet1.ColumnCount - 1).Text = ""
            Next c
        End If
        ' This runs even when no column was added, so intSpreadColumnCount is recounted on every
        ' advance.
        intSpreadColumnCount = CheckTotalNoOfColumnWithData(sprProductOrActivityGroup_Sheet1)
    End Sub

    Private Sub cboFY_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFY.SelectedIndexChanged
        ' The grid is cleared first so that values from the previous year cannot stay in cells the
        ' loaded table does not fill.
        ClearSpread(sprProductOrActivityGroup_Sheet1, 0)
        LoadVerticleSpreadSubTableDetail(sprProductOrActivityGroup_Sheet1, cboFY.Text, "Cost - QuantitativeInformationofProductOrActivityGroupDetails", 1)
    End Sub


    Private Sub sprProductOrActivityGroup_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprProductOrActivityGroup.CellDoubleClick
        ' Column 0 holds the row labels, so double-clicking it never loads data.
        If e.Column <> 0 Then
            LoadExcelData(sprProductOrActivityGroup_Sheet1, e.Row, e.Column)
        End If
    End Sub

    Private Sub sprProductOrActivityGroup_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles sprProductOrActivityGroup.Change
        blnDataChange = True
    End Sub

    Private Sub sprProductOrActivityGroup_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprProductOrActivityGroup.EditChange
        blnDataChange = True
        txtNotetext.Text = ""
        ' Note text is copied only when the row's cell type is text; numeric or combo rows leave
        ' the note box empty.
        If TypeOf sprProductOrActivityGroup_Sheet1.Rows.Get(e.Row).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
            txtNotetext.Text = sprProductOrActivityGroup_Sheet1.Cells(e.Row, e.Column).Text
        End If
    End Sub


    Private Sub sprProductOrActivityGroup_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprProductOrActivityGroup.EnterCell


        ' Row -1 is guarded here because the column 0 Tag lookup below needs a real row index.
        If e.Row = -1 Then Exit Sub
        Dim strPara As String = ""

        ' Column 0's Tag holds the key for the row's rule and definition. If it is blank, both
        ' boxes keep the text from the previous row.
        strPara = sprProductOrActivityGroup_Sheet1.Cells(e.Row, 0).Tag.Trim
        If strPara <> "" Then
            txtRule.Text = LoadRule(strPara, True)
            txtDefination.Text = LoadLabelDefination(strPara, True)
        End If
        txtNotetext.Text = ""
        If TypeOf sprProductOrActivityGroup_Sheet1.Rows.Get(e.Row).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
            txtNotetext.Text = sprProductOrActivityGroup_Sheet1.Cells(e.Row, e.Column).Text
        End If
    End Sub

    Private Sub btnPreviewPrint_Click(sender As Object, e As EventArgs) Handles btnPreviewPrint.Click
        PrintSpreadSheet(sprProductOrActivityGroup, Me.Text & "For F.Y." & cboFY.Text, "GalreRen XBRL")
    End Sub

    Private Sub btnValidate_Click(sender As Object, e As EventArgs) Handles btnValidate.Click
        Dim blnValid As Boolean
        Dim intCheck As Integer = 0
        Dim j, k As Integer
        ' Data columns are scanned from column 1. For each column, cells that are blank or read
        ' "0.000" are counted within the non-empty row range. With 3 rows holding "", "0.000" and
        ' "", the count is 3, which equals the row count, so that column counts as empty and the
        ' scan stops. Otherwise intCheck keeps the last column's smaller count, and no message
        ' appears.
        For j = 1 To sprProductOrActivityGroup_Sheet1.NonEmptyColumnCount - 1
            intCheck = 0
            For k = 0 To sprProductOrActivityGroup_Sheet1.NonEmptyRowCount - 1
                If sprProductOrActivityGroup_Sheet1.Cells(k, j).Text = "" Or sprProductOrActivityGroup_Sheet1.Cells(k, j).Text = "0.000" Then
                    intCheck = intCheck + 1
                End If
            Next
            If intCheck = sprProductOrActivityGroup_Sheet1.NonEmptyRowCount Then
                blnValid = True
                Exit For
            End If
        Next
        ' If no columns are scanned, intCheck stays 0, so the message appears only when the sheet
        ' also has no non-empty rows.
        If intCheck = sprProductOrActivityGroup_Sheet1.NonEmptyRowCount Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        ' blnValidateData and the validation form's active row are set outside this form. Column 4
        ' of that row holds the row index whose label cell here is recoloured.
        If blnValidateData Then
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
        End If
        frmValidation.Close()
        ValidationRow = 0
        ' Column 2 is hidden and its width is merged into column 1. The Else branch shows column 2
        ' again and subtracts the same width, which keeps the total width unchanged.
        frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width = frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width + frmValidation.sprvalidation_Sheet1.Columns.Get(2).Width
        frmValidation.sprvalidation_Sheet1.Columns.Get(2).Visible = False
        frmValidation.Label2.Visible = False
        frmValidation.Label1.Visible = False
        ' A count of 1 means only the label column has data and no group was entered. The form
        ' then reports the single mandatory-table message instead of running the full check.
        If sprProductOrActivityGroup_Sheet1.NonEmptyColumnCount = 1 Then
            ' ValidationRow was just reset to 0, so a row is added only when the validation sheet
            ' has no rows.
            If ValidationRow > (frmValidation.sprvalidation_Sheet1.RowCount - 1) Then
                frmValidation.sprvalidation_Sheet1.RowCount = frmValidation.sprvalidation_Sheet1.RowCount + 1
            End If
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = GetLabel("ProductOrActivityGroupTable", "", True)
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "This Table is mandatory in case Yes is selected in 'WhetherProductOrActivityGroupCoveredUnderCostAudit' in any member in '[100320] Product or activity group'."
            frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).GetPreferredHeight
            ValidationRow = ValidationRow + 1
            frmValidation.Show()
            frmValidation.BringToFront()
        Else
            frmValidation.sprvalidation_Sheet1.Columns.Get(2).Visible = True
            frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width = frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width - frmValidation.sprvalidation_Sheet1.Columns.Get(2).Width
            frmValidation.sprvalidation_Sheet1.Columns.Get(2).Label = "Member Name"
            frmValidation.Label2.Visible = False
            frmValidation.Label1.Visible = True
            ValidateCostAuditReport(sprProductOrActivityGroup_Sheet1)
            frmValidation.Show()
            frmValidation.BringToFront()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Columns 0 and 1 are never removed, which keeps the labels and the template column that
        ' the Advance handler copies. The focus check stops the menu from acting when another
        ' control is active.
        If sprProductOrActivityGroup_Sheet1.ActiveColumnIndex >= 2 AndAlso Me.ActiveControl.Equals(sprProductOrActivityGroup) Then
            sprProductOrActivityGroup_Sheet1.ActiveColumn.Remove()
            blnDataChange = True
        End If
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        ' Index 1 and above are allowed, so column 0 labels cannot be cleared, but column 1 can
        ' be.
        If sprProductOrActivityGroup_Sheet1.ActiveColumnIndex >= 1 Then
            ClearSpreadColumn(sprProductOrActivityGroup_Sheet1, sprProductOrActivityGroup_Sheet1.ActiveColumnIndex)
            blnDataChange = True
        End If
    End Sub

    Private Sub ClearSpreadColumn(ByRef Spread As FarPoint.Win.Spread.SheetView, Optional ByVal k As Integer = 0)
        Dim j As Integer
        ' Only rows up to NonEmptyRowCount are cleared, which covers every row that holds text.
        ' When k is omitted it defaults to 0, the label column.
        For j = 0 To Spread.NonEmptyRowCount - 1
            Spread.Cells(j, k).Text = ""
        Next
    End Sub

    Private Sub sprProductOrActivityGroup_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprProductOrActivityGroup.ComboCloseUp
        On Error GoTo L1
        blnDataChange = True
        ' Only the combo in row 1 triggers the lookup. The product name chosen there is used to
        ' fill the group code in row 2 of the same column.
        If e.Row = 1 Then
            Dim myData As SqlClient.SqlDataAdapter
            Dim myDs As New DataSet
            Dim dt As New DataTable
            ' The shared connection is reopened when it is closed or broken, and it stays open for
            ' later handlers.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            ' The name is passed as a parameter, not joined into the SQL. Without wildcard
            ' characters in the cell text, LIKE behaves as an exact match.
            StrSql = "Select GroupCode,NameOfProduct,CETA From [Cost - ProductOrActivityGroupFindAnnexure] Where NameOfProduct Like @NameOfProduct"
            myData = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
            myData.SelectCommand.Parameters.AddWithValue("@NameOfProduct", sprProductOrActivityGroup_Sheet1.Cells(1, e.Column).Text.Trim)
            myDs.Clear()
            dt.Clear()

            myData.Fill(myDs, "Find")
            dt = myDs.Tables("Find")
            Dim RowIndex As Integer
            ' Each match overwrites row 2, so when several rows match, the last row's GroupCode is
            ' kept.
            For RowIndex = 0 To dt.Rows.Count - 1
                sprProductOrActivityGroup_Sheet1.Cells(2, e.Column).Text = dt.Rows(RowIndex)("GroupCode")
            Next RowIndex
            ' No match clears row 2, so a code from an earlier product choice does not remain.
            If dt.Rows.Count = 0 Then
                sprProductOrActivityGroup_Sheet1.Cells(2, e.Column).Text = ""
            End If
        End If
L0:     Exit Sub
' Any error in the lookup is logged under this handler's name and then exits through L0 without a
' message to the user.
L1:     LogError(Err.Description, "frmCostQuantitativeInformation_sprProductOrActivityGroup_ComboCloseUp")
        Resume L0
    End Sub

    Private Sub btnViewChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewChange.Click
        ' The button caption holds the view state. Each click applies the other size set and flips
        ' the caption to match.
        If btnViewChange.Text = "Large View" Then
            grpProductOrActivityGroup.Width = 1050
            grpProductOrActivityGroup.Height = 550
            sprProductOrActivityGroup.Width = 1020
            sprProductOrActivityGroup.Height = 510
            btnViewChange.Text = "Small View"
            grpProductOrActivityGroup.BringToFront()
            sprProductOrActivityGroup.BringToFront()
        Else
            grpProductOrActivityGroup.Width = 800
            grpProductOrActivityGroup.Height = 510
            sprProductOrActivityGroup.Width = 770
            sprProductOrActivityGroup.Height = 460
            btnViewChange.Text = "Large View"

            grpProductOrActivityGroup.Refresh()
            grpProductOrActivityGroup.BringToFront()
            sprProductOrActivityGroup.BringToFront()
            sprProductOrActivityGroup.Refresh()
        End If
    End Sub

    Private Sub sprProductOrActivityGroup_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprProductOrActivityGroup.CellClick

    End Sub

End Class
