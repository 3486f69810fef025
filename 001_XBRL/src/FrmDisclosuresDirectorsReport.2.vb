' Partial form class that shows a company's directors' report disclosures in a spread grid, opens
' detail panels for three rows, and saves the grid to the DisclosuresDirectorReport table. On
' load, each element row's raw text is kept in the column-0 cell Tag before the cell text is
' replaced by a display label. Saving reads the element name back from that Tag, so load must run
' before save. Saving replaces all rows for the current company, strFY and report type inside one
' transaction. blnDataChange links save and close: a successful save clears it, and closing while
' it is set offers to save and cancels the close if it stays set.
Imports System.Data.SqlClient
Imports System.Data
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.Drawing
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.ComponentModel

Partial Public Class FrmDisclosuresDirectorsReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes the form a child of the main MDI window as soon as it is built.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MdiParent = frmMainForm

    End Sub

    ''' <summary>
    ''' Column 1 picks the current year and column 2 the previous year; a click in any other column
    ''' leaves DiscloserFY at whatever it held before. Rows 22, 27 and 32 each open their own panel,
    ''' clear its spread and fill it for that year from the named source.
    ''' </summary>
    Private Sub SprDisclosure_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDisclosure.ButtonClicked
        Select Case e.Column
            Case 1
                DiscloserFY = strFY
            Case 2
                DiscloserFY = strPreviousYear
        End Select

        If e.Row = 22 Then
            Panel1.Visible = True
            Panel1.BringToFront()
            ' The panel is stretched to the main form's width minus 20, and its spread is made 20
            ' narrower than the panel.
            Panel1.Width = frmMainForm.Width - 20
            sprRelatingToEmployeeStockOptionScheme.Width = Me.Panel1.Width - 20
            LblFinYr.Text = DiscloserFY
            ClearSpread(sprRelatingToEmployeeStockOptionScheme_Sheet1)
            LoadHorizontalSpreadDetailsWithHeader(sprRelatingToEmployeeStockOptionScheme_Sheet1, DiscloserFY, "[DisclosuresDirectorReport - DisclosuresRelatingToEmployeeStockOptionSchemeFY12]", -1)
        ElseIf e.Row = 27 Then
            Panel2.Visible = True
            Panel2.BringToFront()
            lblFinYear.Text = DiscloserFY
            ClearSpread(sprRelatingToEmployeeStockPurchaseScheme_Sheet1)
            LoadHorizontalSpreadDetailsWithHeader(sprRelatingToEmployeeStockPurchaseScheme_Sheet1, DiscloserFY, "[DisclosuresDirectorReport - DisclosuresRelatingToEmployeeStockPurchaseSchemeFY12]", -1)
        ElseIf e.Row = 32 Then
            PanelDirectorReport.Visible = True
            PanelDirectorReport.BringToFront()
            LblFY.Text = DiscloserFY
            ClearSpread(SprDirecorReport_Sheet1)
            LoadHorizontalSpreadDetailsWithHeader(SprDirecorReport_Sheet1, DiscloserFY, "[DisclosuresDirectorReport-DetailsOfDirectorsSigningBoardReport]", -1)

        End If
    End Sub

    Private Sub btnCloseDirectorDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseDirectorDetails.Click
        PanelDirectorReport.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes and then re-inserts, so a grid row that the loop below skips is removed from the
    ''' table for this company, year and report type. Every statement runs in sqlTran, and an error
    ''' anywhere jumps to err_Renamed, which rolls the delete back.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo err_Renamed
        Dim sqlAdp As SqlDataAdapter
        Dim sqlDR As DataRow
        Dim dsDisclosuredirectorreport As New DataSet
        Dim dtDisclosuredirectorreport As New DataTable
        Dim introw As Integer
        Dim sqlTran As SqlTransaction = Nothing

        ' The shared connection is reopened from strRegConnectionString only when it is closed or
        ' broken.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        sqlTran = cnTpXBRL.BeginTransaction()

        StrSql = "Delete From DisclosuresDirectorReport " & _
            " Where CompanyID =" & intCompanyID.ToString & _
            " And FY =@FY And ReportType = " & intNatureOfReport.ToString
        Dim sqlcom As New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        sqlcom.Transaction = sqlTran
        sqlcom.Parameters.AddWithValue("@FY", If(strFY, ""))
        sqlcom.ExecuteNonQuery()
        sqlcom = Nothing

        ' Runs after the delete inside the same transaction, so the fill returns no rows and only
        ' gives the table its columns for the new rows and the command builder.
        StrSql = "Select * From DisclosuresDirectorReport " & _
            " Where CompanyID =" & intCompanyID.ToString & _
            " And FY =@FY And ReportType = " & intNatureOfReport.ToString
        sqlAdp = New SqlDataAdapter(StrSql, cnTpXBRL)
        sqlAdp.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        sqlAdp.SelectCommand.Transaction = sqlTran
        sqlAdp.Fill(dsDisclosuredirectorreport, "DisclosuresDirectorReport")
        dtDisclosuredirectorreport = dsDisclosuredirectorreport.Tables("DisclosuresDirectorReport")

        ' Rows whose value cell is gray (224,224,224) are skipped and not saved. ElementName comes
        ' from the Tag set at load, trimmed, not from the displayed label.
        For introw = 0 To sprDisclosure_Sheet1.NonEmptyRowCount - 1
            If Not sprDisclosure_Sheet1.Cells(introw, 1).BackColor = Color.FromArgb(224, 224, 224) Then
                sqlDR = dtDisclosuredirectorreport.NewRow
                sqlDR("CompanyID") = intCompanyID
                ' The saved year is always strFY, whichever year column was last clicked for the
                ' detail panels.
                sqlDR("FY") = strFY
                sqlDR("ElementName") = sprDisclosure_Sheet1.Cells(introw, 0).Tag.Trim
                If TypeOf (sprDisclosure_Sheet1.Cells(introw, 1).CellType) Is FarPoint.Win.Spread.CellType.RichTextCellType Then
                    ' Row 0's rich text is taken from the rtxtDisclosure editor as RTF rather than
                    ' from the cell. Other rich-text rows save the cell value, and all remaining
                    ' cell types save the display text.
                    If introw = 0 Then
                        sqlDR("CYAmount") = rtxtDisclosure.Rtf
                    Else
                        sqlDR("CYAmount") = sprDisclosure_Sheet1.Cells(introw, 1).Value
                    End If
                Else
                    sqlDR("CYAmount") = sprDisclosure_Sheet1.Cells(introw, 1).Text
                End If
                sqlDR("ReportType") = intNatureOfReport
                sqlDR("FootNotesCY") = sprDisclosure_Sheet1.Cells(introw, 1).Note
                dtDisclosuredirectorreport.Rows.Add(sqlDR)
            End If
        Next introw

        ' The builder derives the INSERT from the select's columns. Only inserts are needed
        ' because the table holds only new rows. The insert must join sqlTran because a command on
        ' a connection with a pending transaction has to use that transaction.
        Dim sqlcb As New SqlCommandBuilder
        sqlcb = New SqlCommandBuilder(sqlAdp)
        sqlAdp.InsertCommand = sqlcb.GetInsertCommand()
        sqlAdp.InsertCommand.Transaction = sqlTran
        sqlAdp.Update(dtDisclosuredirectorreport)
        sqlTran.Commit()
        ' Clearing the flag is how FormClosing tells a successful save from a failed one.
        blnDataChange = False
        MsgBox("Saved Successfully")
exit_Renamed:
        Exit Sub
err_Renamed:
        ' LogError logs the error and shows it to the user. The delete is rolled back and the
        ' unsaved-changes flag stays set.
        LogError(Err.Description, "SaveVerticlesprDisclosure_Sheet1Details")
        RollbackQuietly(sqlTran)
        Resume exit_Renamed

    End Sub

    Private Sub FrmDisclosuresDirectorsReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If blnDataChange AndAlso btnSave.Enabled Then
            ' Answering Yes saves through the button handler. The close is cancelled if the
            ' save fails.
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
                ' The flag is still set only if the save went through its error path.
                If blnDataChange Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Runs whenever the close goes ahead, including after answering No.
        deleteFormStatus(Me.Name)
    End Sub

    ''' <summary>
    ''' On any error, the save and delete buttons are disabled, leaving the form view-only.
    ''' </summary>
    Private Sub FrmDisclosuresDirectorsReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo err_Renamed
        frmMainForm.pnlMain.Visible = True

        Me.lblDirectorReport.Width = frmMainForm.Width
        Me.lblFillFrom.Width = frmMainForm.Width
        Me.lblstatus.Width = frmMainForm.Width
        Me.lblstatus.Location = New Point(0, Me.lblstatus.Location.Y)
        Me.BackColor = Color.FromArgb(intRed, intGreen, intBlue)
        Me.SprDirecorReport_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)
        Me.sprDisclosure_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)

        Me.sprRelatingToEmployeeStockOptionScheme_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)
        Me.sprRelatingToEmployeeStockPurchaseScheme_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)
        Dim strtext As String
        Dim introw As Integer
        Dim strTextLen As String
        Dim introw2 As Integer
        Dim intHighLightRowIndex As Integer

        strtext = ""
        Call LockFormulaFields(sprDisclosure, 1, -1)

        intHighLightRowIndex = -1
        For introw = 0 To sprDisclosure_Sheet1.NonEmptyRowCount - 1
            strtext = ""
            strTextLen = sprDisclosure_Sheet1.Cells(introw, 0).Text

            ' Counts the leading spaces of the element text to pass as indentation. For "
            ' Profit" the loop appends three spaces and stops at "P", so strtext holds three
            ' spaces.
            For introw2 = 0 To strTextLen.Length - 1
                If strTextLen.Substring(introw2, 1) = " " Then
                    strtext = strtext & " "
                Else
                    Exit For
                End If
            Next
            ' The raw text, spaces included, goes into the Tag before the label overwrites the
            ' cell text; btnSave_Click trims it back to the element name.
            sprDisclosure_Sheet1.Cells(introw, 0).Tag = strTextLen

            ' If several rows match the searched element, all of them turn yellow, but only the
            ' last one becomes the active cell.
            If strSearchedElement = strTextLen.Trim Then
                sprDisclosure_Sheet1.Cells(introw, 0).BackColor = Color.Yellow
                intHighLightRowIndex = introw
            End If

            sprDisclosure_Sheet1.Cells(introw, 0).Text = GetLabel(strTextLen.Trim, strtext, False)

            ' Mandatory rows get the suffix and blue text after the label is set, so the suffix
            ' shows in the grid but never reaches the Tag.
            If dtMandatory.Select("ElementName ='" & strTextLen.Trim & "'").Length > 0 Then
                sprDisclosure_Sheet1.Cells(introw, 0).Text = sprDisclosure_Sheet1.Cells(introw, 0).Text & " -  (Mandatory)"
                sprDisclosure_Sheet1.Cells(introw, 0).ForeColor = Color.Blue
            End If
        Next introw

        ' Report type 0 is labelled Standalone and 1 Consolidated; any other value leaves the
        ' heading unchanged.
        If intNatureOfReport = 0 Then
            lblDirectorReport.Text = lblDirectorReport.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblDirectorReport.Text = lblDirectorReport.Text & " ( Consolidated )"
        End If

        LoadDisclosuresDirectorReport()


        If intHighLightRowIndex <> -1 Then
            sprDisclosure_Sheet1.SetActiveCell(intHighLightRowIndex, 1)
        End If

        ' If GetFormStatus reports the form as already open, saving and deleting are disabled and
        ' UserCompName is shown. Otherwise this instance registers itself with setFormStatus.
        If GetFormStatus(Me.Name) Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        LogError(Err.Description, "FrmDisclosuresDirectorsReport_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume exit_Renamed

    End Sub
End Class
