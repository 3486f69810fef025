' Shows the direct-method cash flow statement in a spread sheet whose rows are keyed by element
' names, fills it from the "CashFlowDirectMethod" data, and lets the user edit, annotate, save,
' delete, print and validate it. On load, column 0 is relabelled and its raw text is kept in each
' cell's Tag before the saved values are loaded. The editing handlers set blnDataChange; a save
' that reports success clears it, and the closing handler reads it to decide whether to offer a
' save. The form is registered by name on load and released on closing, and a second instance
' opens without the save and delete buttons.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Windows.Forms
Imports FarPoint.Win.Spread


Partial Public Class frmStmtOfCashFlowDirectMethod
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents sprStmtOfCashFlowDirtMethod As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprStmtOfCashFlowDirtMethod_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDefination As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRule As System.Windows.Forms.TextBox
    Friend WithEvents lblIncomeStatement As System.Windows.Forms.Label
    Friend WithEvents btnPreviewPrint As System.Windows.Forms.Button
    Friend WithEvents grpFootNote As System.Windows.Forms.GroupBox
    Friend WithEvents lblColumn As System.Windows.Forms.Label
    Friend WithEvents lblRow As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtFootNote As System.Windows.Forms.TextBox
    Friend WithEvents lblFootNoteFY As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblElementName As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertFootNoteForElementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFillFrom As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents btnValidateData As System.Windows.Forms.Button
    ''' <summary>
    ''' Unsaved-changes flag, set by edits, key resets and footnote changes, and cleared only by a
    ''' save that reports success.
    ''' </summary>
    Dim blnDataChange As Boolean

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Attaches the form to the main MDI window as soon as the designer controls exist.
        Me.MdiParent = frmMainForm
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        On Error GoTo Err_Handler



        ' The sheet is passed with the table name "CashFlowDirectMethod", and blnSaved is read
        ' only after this call returns.
        SaveVerticleSpreadDetails(sprStmtOfCashFlowDirtMethod_Sheet1, "CashFlowDirectMethod")
        ' Cleared only when blnSaved reports success, so closing asks again after a failed save.
        If blnSaved = True Then blnDataChange = False

        If blnSaved = True Then
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If


Exit_Sub:

        Exit Sub
Err_Handler:
        ' Any runtime error is logged under this handler's name and control resumes at Exit_Sub,
        ' so no error message box is shown.
        LogError(Err.Description, "frmStmtOfCashFlowDirectMethod _ btnSave_Click")
        Resume Exit_Sub

    End Sub

    Private Sub LoadCashFlowDirectMethod()


        On Error GoTo Err_Handler

        ' blnLoadFromSave is read after the load call, and it shows or hides the "fill from"
        ' label.
        LoadVerticleSpreadDetails(sprStmtOfCashFlowDirtMethod_Sheet1, "CashFlowDirectMethod")
        If blnLoadFromSave = True Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If

Exit_Sub:

        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmStmtOfCashFlowDirectMethod _ LoadCashFlowDirectMethod")
        Resume Exit_Sub

    End Sub

    Private Sub frmStmtOfCashFlowDirectMethod_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'On closing of the form, ask user if he wants to save'
        If blnDataChange = True And btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call btnSave_Click(sender, e)
            End If
        End If
        ' Runs on every close, so the next instance can open editable.
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub frmStmtOfCashFlowDirectMethod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Handler
        'Load the default settings of the form'
        frmMainForm.pnlMain.Visible = True
        lblIncomeStatement.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        Me.BackColor = Color.FromArgb(intRed, intGreen, intBlue)
        sprStmtOfCashFlowDirtMethod_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)

        ' Column arguments 1 and 2 are the value columns; cells locked here are also protected
        ' from the Delete/Escape reset in the KeyDown handler.
        LockFormulaFields(sprStmtOfCashFlowDirtMethod, 1, 2)
        Dim intCounter As Integer
        Dim intCount As Integer
        Dim strLabel As String
        Dim strSpaces As String = ""
        Dim intForeColor As Integer = -1

        ' Column 0 arrives as an element name indented with leading spaces, for example "
        ' CashReceipts", which counts two spaces into strSpaces. The raw text goes into Tag before
        ' the Text is replaced, so other handlers can trim the Tag to get the element name back.
        For intCounter = 0 To sprStmtOfCashFlowDirtMethod_Sheet1.NonEmptyRowCount - 1
            strSpaces = ""
            strLabel = sprStmtOfCashFlowDirtMethod_Sheet1.Cells(intCounter, 0).Text
            For intCount = 0 To strLabel.Length - 1
                If strLabel.Substring(intCount, 1) = " " Then
                    strSpaces = strSpaces & " "
                Else
                    Exit For
                End If
            Next
            sprStmtOfCashFlowDirtMethod_Sheet1.Cells(intCounter, 0).Tag = strLabel
            ' When several rows match the searched element, intForeColor keeps the last one. It
            ' stays -1 when none match.
            If strSearchedElement = strLabel.Trim Then
                sprStmtOfCashFlowDirtMethod_Sheet1.Cells(intCounter, 0).BackColor = Color.Yellow
                intForeColor = intCounter

            End If
            sprStmtOfCashFlowDirtMethod_Sheet1.Cells(intCounter, 0).Text = GetLabel(strLabel.Trim, strSpaces, False)

            ' Rows whose trimmed name appears in the ElementName column of dtMandatory get the
            ' "(Mandatory)" suffix and blue text.
            If dtMandatory.Select("ElementName ='" & strLabel.Trim & "'").Length > 0 Then
                sprStmtOfCashFlowDirtMethod_Sheet1.Cells(intCounter, 0).Text = sprStmtOfCashFlowDirtMethod_Sheet1.Cells(intCounter, 0).Text & " -  (Mandatory)"
                sprStmtOfCashFlowDirtMethod_Sheet1.Cells(intCounter, 0).ForeColor = Color.Blue
            End If
        Next
        ' Only 0 (Standalone) and 1 (Consolidated) add a suffix; any other value leaves the title
        ' unchanged.
        If intNatureOfReport = 0 Then
            lblIncomeStatement.Text = lblIncomeStatement.Text & " : Standalone "
        ElseIf intNatureOfReport = 1 Then
            lblIncomeStatement.Text = lblIncomeStatement.Text & " : Consolidated "
        End If
        ' Loading comes after relabelling, so the saved values land in rows whose Tags are already
        ' set.
        Call LoadCashFlowDirectMethod()
        ' Moves the cursor to the value column of the highlighted row.
        If intForeColor <> -1 Then
            sprStmtOfCashFlowDirtMethod_Sheet1.SetActiveCell(intForeColor, 1)
        End If
        ' If another instance already holds this form name, this copy becomes read-only and names
        ' the computer that holds it.
        If GetFormStatus(Me.Name) = False Then
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        Else
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName

        End If

Exit_Sub:

        Exit Sub
' A failed load also disables Save and Delete, so a partly built sheet is never written back.
Err_Handler:
        LogError(Err.Description, "frmStmtOfCashFlowDirectMethod _ frmStmtOfCashFlowDirectMethod_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume Exit_Sub
    End Sub

    Private Sub sprStmtOfCashFlowDirtMethod_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprStmtOfCashFlowDirtMethod.CellDoubleClick
        ' Column 0 holds the labels, so double-clicks there are ignored.
        If e.Column = 0 Then
            Return
        End If
        Call LoadExcelData(sprStmtOfCashFlowDirtMethod_Sheet1, e.Row, e.Column)

    End Sub

    Private Sub sprStmtOfCashFlowDirtMethod_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprStmtOfCashFlowDirtMethod.EditChange
        'If any change in the Sheet1 then the Data has been changed'
        blnDataChange = True
    End Sub

    Private Sub sprStmtOfCashFlowDirtMethod_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprStmtOfCashFlowDirtMethod.EnterCell
        ' A row index of -1 is ignored before the Tag of column 0 is read.
        If e.Row = -1 Then
            Exit Sub
        End If
        Dim strElementname As String = ""
        strElementname = sprStmtOfCashFlowDirtMethod_Sheet1.Cells(e.Row, 0).Tag.Trim

        If strElementname <> "" Then
            txtRule.Text = LoadRule(strElementname, False)
            txtDefination.Text = LoadLabelDefination(strElementname, False)
        End If
    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' The title is the form text followed by the current financial year.
        PrintSpreadSheet(sprStmtOfCashFlowDirtMethod, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub InsertFootNoteForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertFootNoteForElementToolStripMenuItem.Click
        ' Footnotes apply only to value cells. Column 1 maps to the current year and column 2 to
        ' the previous year, and any other column leaves the year label unchanged.
        If sprStmtOfCashFlowDirtMethod_Sheet1.ActiveColumnIndex = 0 Then
            Exit Sub
        End If
        grpFootNote.Visible = True
        grpFootNote.BringToFront()
        grpFootNote.Size = New Size(510, 230)
        lblElementName.Text = sprStmtOfCashFlowDirtMethod_Sheet1.Cells(sprStmtOfCashFlowDirtMethod_Sheet1.ActiveRowIndex, 0).Tag.trim

        If sprStmtOfCashFlowDirtMethod_Sheet1.ActiveColumnIndex = 1 Then
            lblFootNoteFY.Text = strFY
        ElseIf sprStmtOfCashFlowDirtMethod_Sheet1.ActiveColumnIndex = 2 Then
            lblFootNoteFY.Text = strPreviousYear
        End If
        ' The footnote is stored in the cell's Note, and the panel opens with the existing note.
        txtFootNote.Text = sprStmtOfCashFlowDirtMethod_Sheet1.Cells(sprStmtOfCashFlowDirtMethod_Sheet1.ActiveRowIndex, sprStmtOfCashFlowDirtMethod_Sheet1.ActiveColumnIndex).Note
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The note goes to whichever cell is active when OK is clicked.
        sprStmtOfCashFlowDirtMethod_Sheet1.Cells(sprStmtOfCashFlowDirtMethod_Sheet1.ActiveRowIndex, sprStmtOfCashFlowDirtMethod_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        sprStmtOfCashFlowDirtMethod_Sheet1.Cells(sprStmtOfCashFlowDirtMethod_Sheet1.ActiveRowIndex, sprStmtOfCashFlowDirtMethod_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    ''' <summary>
    ''' Hides the panel without touching the note or the change flag.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        grpFootNote.Visible = False
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo Err_Handler
        If MsgBox("Do you want to delete All Data saved in the " & lblIncomeStatement.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Reopens the shared connection when it is closed or broken, so the delete can run
            ' after a dropped connection.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            Dim cmTpXBRL As SqlCommand
            ' Removes every saved row for the current company, financial year and report type,
            ' with the values passed as parameters.
            StrSql = "Delete From [CashFlowDirectMethod] " & _
                        "Where CompanyID = @CompanyID" & _
                        " And FY = @FY And ReportType = @ReportType"
            cmTpXBRL = New SqlCommand(StrSql, cnTpXBRL)
            cmTpXBRL.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmTpXBRL.Parameters.AddWithValue("@FY", strFY)
            cmTpXBRL.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmTpXBRL.ExecuteNonQuery()
            cmTpXBRL = Nothing
            ' The sheet is cleared after the database delete. blnDataChange is left unchanged.
            ClearSpread(sprStmtOfCashFlowDirtMethod_Sheet1, 0)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
Exit_Sub:

        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmStmtOfCashFlowDirectMethod - btnDelete_Click")
        Resume Exit_Sub
    End Sub

    Private Sub sprStmtOfCashFlowDirtMethod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprStmtOfCashFlowDirtMethod.KeyDown

        Dim Row, Column As Integer
        Row = sprStmtOfCashFlowDirtMethod_Sheet1.ActiveRowIndex
        Column = sprStmtOfCashFlowDirtMethod_Sheet1.ActiveColumnIndex

        ' Delete or Escape empties the active cell only if it is selected and unlocked, which
        ' keeps locked cells intact.
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If sprStmtOfCashFlowDirtMethod_Sheet1.IsSelected(Row, Column) = True And sprStmtOfCashFlowDirtMethod_Sheet1.Cells(Row, Column).Locked = False Then
                sprStmtOfCashFlowDirtMethod_Sheet1.Cells(Row, Column).ResetText()
                blnDataChange = True
            End If
        End If
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' The highlight is applied before frmValidation closes. Column 4 of the active validation
        ' row holds a row index into ActiveSheet, and that row's label is tinted (192,192,255).
        If blnValidateData = True Then
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
        End If
        frmValidation.Close()

        ' The validation window is closed and then shown again around ValidateSheet, so it always
        ' appears in front with fresh results.
        ValidateSheet(sprStmtOfCashFlowDirtMethod_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub
End Class
