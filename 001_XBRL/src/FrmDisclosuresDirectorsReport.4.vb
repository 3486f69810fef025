' Handles the buttons and menu of a form that collects directors'-report disclosures in three
' spreadsheet grids: directors signing the board report, employee stock option schemes and
' employee stock purchase schemes. The load button fills the director grid from the Director
' Details table for the current company. Each delete button passes its grid to DeleteTableDetails
' with a storage key. Each validate button closes the shared frmValidation form, checks a sheet,
' then shows frmValidation again with its findings. The validate handlers share blnValidateData,
' ActiveSheet and ValidationRow with that form: when a finding is selected, its columns 4 and 5
' give the row and column of the flagged cell, which is recoloured before the new check.
Partial Public Class FrmDisclosuresDirectorsReport
    Inherits System.Windows.Forms.Form

    Private Sub btnLoadFromDirectorDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFromDirectorDetail.Click
        ' Any error from here on jumps to Line1, which logs it and resumes at Line0 to leave the
        ' sub; rows copied before the failure stay in the grid.
        On Error GoTo Line1
        Dim cmd As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim DTPLB As New DataTable
        ' The shared connection is rebuilt and opened only when it is closed or broken, and the
        ' new object replaces the field for later use.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' The grid is cleared before loading so that rows from an earlier load or from manual
        ' entry are not left below the new data.
        SprDirecorReport_Sheet1.ClearRange(0, 0, SprDirecorReport_Sheet1.RowCount, SprDirecorReport_Sheet1.ColumnCount, True)
        ' Selects every director row whose CompanyID equals intCompanyID.
        StrSql = "Select * From [Director Details] " & _
          " Where CompanyID = " & intCompanyID.ToString
        cmd = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        cmd.Fill(ds, "Director Details")
        DTPLB = ds.Tables("Director Details")
        For i As Integer = 0 To DTPLB.Rows.Count - 1
            ' The grid grows by one row when i reaches its second-to-last row, so a blank row
            ' stays at the bottom: with 3 rows and 5 directors, the count becomes 4 at i=2, 5 at
            ' i=3 and 6 at i=4.
            If i >= SprDirecorReport_Sheet1.RowCount - 1 Then
                SprDirecorReport_Sheet1.RowCount = SprDirecorReport_Sheet1.RowCount + 1
            End If
            ' Columns 0 to 4 take first, middle and last name, designation and DIN, and database
            ' nulls become empty text; column 5, the signing date checked by the validator, is not
            ' filled here.
            SprDirecorReport_Sheet1.Cells(i, 0).Text = IIf(IsDBNull(DTPLB.Rows(i).Item("FirstName")) = True, "", DTPLB.Rows(i).Item("FirstName"))
            SprDirecorReport_Sheet1.Cells(i, 1).Text = IIf(IsDBNull(DTPLB.Rows(i).Item("MiddleName")) = True, "", DTPLB.Rows(i).Item("MiddleName"))
            SprDirecorReport_Sheet1.Cells(i, 2).Text = IIf(IsDBNull(DTPLB.Rows(i).Item("LastName")) = True, "", DTPLB.Rows(i).Item("LastName"))
            SprDirecorReport_Sheet1.Cells(i, 3).Text = IIf(IsDBNull(DTPLB.Rows(i).Item("Designation")) = True, "", DTPLB.Rows(i).Item("Designation"))
            SprDirecorReport_Sheet1.Cells(i, 4).Text = IIf(IsDBNull(DTPLB.Rows(i).Item("DIN")) = True, "", DTPLB.Rows(i).Item("DIN"))
        Next

Line0:
        Exit Sub
Line1:
        ' Logs the error text under a fixed source tag; Resume Line0 then clears the error and
        ' exits.
        LogError(Err.Description, "frmCompanyIndex _ LoadDirectorDetails")
        Resume Line0
    End Sub

    Private Sub btnDeleteDirectorSigningBoardReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDirectorSigningBoardReport.Click
        ' DiscloserFY and the key string select which stored table is deleted; the other two
        ' delete handlers differ only in grid and key.
        DeleteTableDetails(SprDirecorReport_Sheet1, DiscloserFY, "DisclosuresDirectorReport-DetailsOfDirectorsSigningBoardReport", 0)
    End Sub


    Private Sub btnDeleteEmployeeStockOptionScheme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteEmployeeStockOptionScheme.Click
        DeleteTableDetails(sprRelatingToEmployeeStockOptionScheme_Sheet1, DiscloserFY, "DisclosuresDirectorReport - DisclosuresRelatingToEmployeeStockOptionSchemeFY12", 0)
    End Sub

    Private Sub btnDeleteEmployeeStockPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteEmployeeStockPurchase.Click
        DeleteTableDetails(sprRelatingToEmployeeStockPurchaseScheme_Sheet1, DiscloserFY, "DisclosuresDirectorReport - DisclosuresRelatingToEmployeeStockPurchaseSchemeFY12", 0)
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' Column 4 of the selected finding holds a row index in ActiveSheet, and column 0 of that
        ' row is reset to light blue-violet (192,192,255) before the new check.
        If blnValidateData = True Then
            ActiveSheet.Cells(CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, Integer), 0).BackColor = Color.FromArgb((192), (192), (255))
        End If
        frmValidation.Close()
        ' Checks the main disclosure sheet, not any of the three detail grids.
        ValidateSheet(sprDisclosure_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub btnValidateDataDirectorSigningBoardReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataDirectorSigningBoardReport.Click
        ' A NonEmptyRowCount of zero means nothing was entered, so the handler stops before
        ' touching the validation form.
        If SprDirecorReport_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        Dim intRow As Integer
        Dim strType As Object
        If blnValidateData = True Then
            strType = frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value
            ' strType is the flagged column. Columns 4 and 5, which include the date column this
            ' handler records, are reset to white; any other column is reset to PeachPuff.
            If strType = 4 OrElse strType = 5 Then
                ActiveSheet.Cells(CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, Integer), CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value, Integer)).BackColor = Color.White
            Else
                ActiveSheet.Cells(CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, Integer), CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value, Integer)).BackColor = Color.PeachPuff
            End If

        End If
        frmValidation.Close()
        ' The date check below writes its findings starting at ValidationRow, after any findings
        ' already recorded there.
        ValidateBSDetailTable(SprDirecorReport_Sheet1, DiscloserFY)

        ' Only the first NonEmptyRowCount rows are checked.
        For intRow = 0 To SprDirecorReport_Sheet1.NonEmptyRowCount - 1
            ' Both dates must be present and readable as dates before CDate runs, because CDate
            ' raises an exception on text that is not a date, and this handler has no error trap.
            If SprDirecorReport_Sheet1.Cells(intRow, 5).Text <> "" And sprDisclosure_Sheet1.Cells(30, 1).Text <> "" AndAlso IsDate(SprDirecorReport_Sheet1.Cells(intRow, 5).Text) AndAlso IsDate(sprDisclosure_Sheet1.Cells(30, 1).Text) Then
                ' A finding is raised when the signing date in column 5 is earlier than the
                ' meeting date at row 30, column 1 of the main sheet; for example, a signing date
                ' of 01/04 against a meeting date of 15/04 is flagged.
                If CDate(SprDirecorReport_Sheet1.Cells(intRow, 5).Text) < CDate(sprDisclosure_Sheet1.Cells(30, 1).Text) Then
                    ' A row is added to the validation grid only when ValidationRow is past its
                    ' last row.
                    If Not ValidationRow <= frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                        frmValidation.sprvalidation_Sheet1.RowCount += 1
                    End If
                    frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = GetLabel("DateOfSigningBoardReport")
                    frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "Should be less than or equal to system date. Should be greater than or equal to 'DateOfBoardOfDirectorsMeetingInWhichBoardReportReferredToUnderSection217WasApproved'"
                    ' Columns 4 and 5 store the row index and the column 5, so a later click on
                    ' this finding lets the validate handlers find and recolour the cell.
                    frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 4).Text = intRow.ToString
                    frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 5).Text = (5).ToString
                    ' Grows the row to fit the long message text.
                    frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).GetPreferredHeight()
                    ValidationRow = ValidationRow + 1
                End If

            End If
        Next

        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub btnValidateDataEmployeeStockOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataEmployeeStockOption.Click
        If sprRelatingToEmployeeStockOptionScheme_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        If blnValidateData = True Then
            ' Unlike the director handler, this always resets the flagged cell to white, whatever
            ' its column.
            ActiveSheet.Cells(CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, Integer), CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value, Integer)).BackColor = Color.White
        End If
        frmValidation.Close()
        ValidateBSDetailTable(sprRelatingToEmployeeStockOptionScheme_Sheet1, DiscloserFY)
        frmValidation.Show()
        frmValidation.BringToFront()

    End Sub

    Private Sub btnValidateDataEmployeeStockPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataEmployeeStockPurchase.Click
        If sprRelatingToEmployeeStockPurchaseScheme_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        If blnValidateData = True Then
            ActiveSheet.Cells(CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, Integer), CType(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value, Integer)).BackColor = Color.White
        End If
        frmValidation.Close()
        ValidateBSDetailTable(sprRelatingToEmployeeStockPurchaseScheme_Sheet1, DiscloserFY)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Removes the active row from whichever of the three grids has focus; if focus is on any
        ' other control, nothing is removed.
        If Me.ActiveControl.Equals(sprRelatingToEmployeeStockOptionScheme) = True Then
            sprRelatingToEmployeeStockOptionScheme_Sheet1.ActiveRow.Remove()
        ElseIf Me.ActiveControl.Equals(SprDirecorReport) = True Then
            SprDirecorReport_Sheet1.ActiveRow.Remove()
        ElseIf Me.ActiveControl.Equals(sprRelatingToEmployeeStockPurchaseScheme) = True Then
            sprRelatingToEmployeeStockPurchaseScheme_Sheet1.ActiveRow.Remove()
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewDisclosure.Click
        frmDisclosure.Show()
        frmDisclosure.BringToFront()
        ' The caption joins this form's Text with strFY, and the RTF is copied so that the
        ' formatting carries over.
        frmDisclosure.Text = " Disclosure : " & Text & " For F.Y. " & strFY
        frmDisclosure.rtxtDisclosure.Rtf = Me.rtxtDisclosure.Rtf


    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub rtxtDisclosure_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtxtDisclosure.TextChanged

    End Sub

End Class
