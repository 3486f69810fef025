Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Licence levels. frmMainForm starts with DEMO_ACTIVE and frmRegistration.CheckLicense sets the
''' level it finds.
''' </summary>
Public Enum License_Type
    DEMO_ACTIVE
    LIC_STANDARD
    LIC_GOLD
    LIC_GOLDMultiuser
    LIC_PLATINUM
    LIC_PLATINUMMultiuser
End Enum

''' <summary>
''' The program's shared state (connection, current company, year and report type, taxonomy
''' tables, colours, licence) and the helpers the schedule forms share: load, save, clear and
''' delete of their grids, labels, rules and definitions, validation into frmValidation, form
''' locks, printing and the settings file.
''' </summary>
Module TPXBRL

#Region "Declaration"
    ' Connection and SQL
    Public cnTpXBRL As SqlConnection
    Public StrSql As String
    Public sqlCmdTPXBRL As SqlCommand
    Public strRegConnectionString As String
    Public strSqlConnection As String

    ' Settings read from ApplicationSetting12.xml
    Public dsApplicationSetting As New DataSet
    Public strSQLServerName As String
    Public strUserID As String
    Public strPassword As String
    Public intInstallationType As Integer
    Public intAuthenticationMode As Integer
    Public strServerPCName As String
    Public intRed As Integer
    Public intGreen As Integer
    Public intBlue As Integer
    Public MaxWidth As Integer
    Public MaxHeight As Integer

    ' Licence and update
    Public LicenseType As License_Type
    Public LicenseFY As String
    Public TPCRN As String
    Public blnCostAuditOnly As Boolean
    Public blnUpdateTPXBRL As Boolean
    Public strMajor As String
    Public strMinor As String
    Public strRevision As String
    Public strUpdateLink As String
    Public blnAdminLevel As Boolean

    ' Current company, year ("yyyy-yyyy") and report type (0 = Standalone, 1 = Consolidated)
    Public intCompanyID As Integer
    Public strFY As String
    Public strPreviousYear As String
    Public intNatureOfReport As Integer
    Public strCompanyLevelsOfRounding As String

    ' Taxonomy tables
    Public dtTaxonomy As DataTable
    Public dtMandatory As DataTable
    Public dtTaxonomyCost As DataTable
    Public dtMandatoryCost As DataTable

    ' Shared state of the schedule forms
    Public lnDisclosure As Long
    Public strSearchedElement As String
    Public UserCompName As String
    Public blnLoadFromSave As Boolean
    Public blnSaved As Boolean
    Public blnValidateData As Boolean
    Public ValidationRow As Integer
    Public ActiveSheet As FarPoint.Win.Spread.SheetView
    Public intSpreadColumnCount As Integer

    ' Back colours the sheets use: label cells, abstract (not saved) cells and formula totals.
    Private ReadOnly LabelColor As Color = Color.FromArgb(192, 192, 255)
    Private ReadOnly AbstractColor As Color = Color.FromArgb(224, 224, 224)
    Private ReadOnly FormulaColor As Color = Color.FromArgb(195, 225, 255)
#End Region

#Region "Database helpers"
    ''' <summary>
    ''' A closed or broken shared connection is replaced and reopened, as every form does before
    ''' a query.
    ''' </summary>
    Friend Sub OpenConnection()
        If cnTpXBRL Is Nothing OrElse (cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken) Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
    End Sub

    ''' <summary>
    ''' Table names arrive bracketed ("[Cost - CostAuditReport]") or bare ("Cost - CostAuditReport");
    ''' a bare name is bracketed here.
    ''' </summary>
    Friend Function BracketTableName(ByVal TableName As String) As String
        TableName = Trim(TableName)
        If TableName.StartsWith("[") Then Return TableName
        Return "[" & TableName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Adds the key parameters every schedule table is filtered by.
    ''' </summary>
    Private Sub AddKeyParameters(ByVal cmd As SqlCommand, ByVal FY As String)
        cmd.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmd.Parameters.AddWithValue("@FY", If(FY, ""))
        cmd.Parameters.AddWithValue("@ReportType", intNatureOfReport)
    End Sub

    ''' <summary>
    ''' Deletes the saved rows matching strWhere, then returns the (now empty) table with its
    ''' schema and an adapter whose command builder inserts the rows added to it.
    ''' </summary>
    Private Function PrepareSave(ByVal TableName As String, ByVal strWhere As String, ByVal FY As String, ByVal YearDetail As String, ByRef da As SqlDataAdapter) As DataTable
        Dim cmd As SqlCommand
        Dim ds As New DataSet
        OpenConnection()
        StrSql = "Delete From " & BracketTableName(TableName) & strWhere
        cmd = New SqlCommand(StrSql, cnTpXBRL)
        AddKeyParameters(cmd, FY)
        If YearDetail IsNot Nothing Then cmd.Parameters.AddWithValue("@YearDetail", YearDetail)
        cmd.ExecuteNonQuery()

        StrSql = "Select * From " & BracketTableName(TableName) & strWhere
        da = New SqlDataAdapter(StrSql, cnTpXBRL)
        AddKeyParameters(da.SelectCommand, FY)
        If YearDetail IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@YearDetail", YearDetail)
        da.Fill(ds, "SaveTable")
        Return ds.Tables("SaveTable")
    End Function

    ''' <summary>
    ''' Reads the saved rows matching strWhere in ID order.
    ''' </summary>
    Private Function ReadSaved(ByVal TableName As String, ByVal strWhere As String, ByVal FY As String, ByVal YearDetail As String) As DataTable
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        OpenConnection()
        StrSql = "Select * From " & BracketTableName(TableName) & strWhere & " Order by ID"
        da = New SqlDataAdapter(StrSql, cnTpXBRL)
        AddKeyParameters(da.SelectCommand, FY)
        If YearDetail IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@YearDetail", YearDetail)
        da.Fill(ds, "LoadTable")
        Return ds.Tables("LoadTable")
    End Function

    ''' <summary>
    ''' First value of strColumn in the rows of strTable whose ElementName is strElement, or "".
    ''' </summary>
    Private Function LookupElement(ByVal strTable As String, ByVal strColumn As String, ByVal strElement As String) As String
        Dim cmd As SqlCommand
        Dim objValue As Object
        OpenConnection()
        cmd = New SqlCommand("Select " & strColumn & " From " & strTable & " Where ElementName = @ElementName", cnTpXBRL)
        cmd.Parameters.AddWithValue("@ElementName", TaxonomyElement(strElement))
        objValue = cmd.ExecuteScalar()
        If objValue Is Nothing OrElse IsDBNull(objValue) Then Return ""
        Return CStr(objValue)
    End Function

    ''' <summary>
    ''' The taxonomy element of a grid Tag: "*" removed and the suffixes "-Opening", "-Closing",
    ''' "-Brought Forward" and "-Carried to Balance Sheet" cut, as the instance generator does.
    ''' </summary>
    Friend Function TaxonomyElement(ByVal strElement As String) As String
        strElement = If(strElement, "").Replace("*", "").Trim
        For Each strSuffix As String In New String() {"-Opening", "-Closing", "-Brought Forward", "-Carried to Balance Sheet"}
            If strElement.EndsWith(strSuffix) Then Return strElement.Substring(0, strElement.Length - strSuffix.Length)
        Next
        Return strElement
    End Function
#End Region

#Region "Cell helpers"
    ''' <summary>
    ''' Label cells (lavender) and abstract cells (grey) hold no saved value.
    ''' </summary>
    Friend Function IsDataCell(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer) As Boolean
        Dim clr As Color = Spread.Cells(intRow, intCol).BackColor
        If clr.ToArgb = LabelColor.ToArgb Or clr.ToArgb = AbstractColor.ToArgb Then Return False
        If TypeOf Spread.Cells(intRow, intCol).CellType Is FarPoint.Win.Spread.CellType.ButtonCellType Then Return False
        Return True
    End Function

    Friend Function HasFormula(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer) As Boolean
        Return Trim(Spread.Cells(intRow, intCol).Formula & "") <> ""
    End Function

    ''' <summary>
    ''' A cell's saved form: rich-text cells keep their RTF value, all others their shown text.
    ''' </summary>
    Private Function GetCellValue(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer) As String
        If TypeOf Spread.Cells(intRow, intCol).CellType Is FarPoint.Win.Spread.CellType.RichTextCellType Then
            Return CStr(IIf(Spread.Cells(intRow, intCol).Value Is Nothing, "", Spread.Cells(intRow, intCol).Value))
        End If
        Return Spread.Cells(intRow, intCol).Text
    End Function

    Private Sub SetCellValue(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer, ByVal objValue As Object)
        Dim strValue As String = CStr(IIf(IsDBNull(objValue), "", objValue))
        If TypeOf Spread.Cells(intRow, intCol).CellType Is FarPoint.Win.Spread.CellType.RichTextCellType Then
            Spread.Cells(intRow, intCol).Value = strValue
        Else
            Spread.Cells(intRow, intCol).Text = strValue
        End If
    End Sub

    Private Function TagText(ByVal objTag As Object) As String
        If objTag Is Nothing OrElse IsDBNull(objTag) Then Return ""
        Return CStr(objTag).Trim
    End Function

    ''' <summary>
    ''' The database column of a list-grid column is the column's Tag.
    ''' </summary>
    Private Function ColumnField(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intCol As Integer) As String
        Return TagText(Spread.Columns.Get(intCol).Tag)
    End Function

    ''' <summary>
    ''' The database column (or element) of a row of a sheet whose columns are records: the row Tag,
    ''' else the cell Tag.
    ''' </summary>
    Friend Function RowField(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer) As String
        Dim strField As String = TagText(Spread.Rows.Get(intRow).Tag)
        If strField = "" Then strField = TagText(Spread.Cells(intRow, intCol).Tag)
        Return strField
    End Function

    ''' <summary>
    ''' True when column intCol holds a typed value in a data cell (formula totals do not count).
    ''' </summary>
    Friend Function ColumnHasData(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intCol As Integer) As Boolean
        For intRow As Integer = 0 To Spread.RowCount - 1
            If IsDataCell(Spread, intRow, intCol) And Not HasFormula(Spread, intRow, intCol) Then
                If Trim(Spread.Cells(intRow, intCol).Text) <> "" Then Return True
            End If
        Next
        Return False
    End Function
#End Region

#Region "Vertical schedules (one row per element)"
    ''' <summary>
    ''' Fills a vertical schedule from [TableName] for the current company, year and report type:
    ''' each grid row whose column-0 Tag names an element gets CYAmount in column 1 and PYAmount in
    ''' column 2, and the footnotes as the cells' notes. Sets blnLoadFromSave when rows were found.
    ''' </summary>
    Public Sub LoadVerticleSpreadDetails(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal TableName As String)
        On Error GoTo L1
        Dim dt As DataTable
        Dim drFound As DataRow()
        Dim strElement As String
        Dim intRow As Integer

        blnLoadFromSave = False
        dt = ReadSaved(TableName, " Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType", strFY, Nothing)
        If dt.Rows.Count = 0 Then GoTo L0

        For intRow = 0 To Spread.RowCount - 1
            strElement = TagText(Spread.Cells(intRow, 0).Tag)
            If strElement = "" Then Continue For
            drFound = dt.Select("ElementName = '" & strElement.Replace("'", "''") & "'")
            If drFound.Length = 0 Then Continue For
            If Spread.ColumnCount > 1 AndAlso IsDataCell(Spread, intRow, 1) AndAlso Not HasFormula(Spread, intRow, 1) Then
                SetCellValue(Spread, intRow, 1, drFound(0)("CYAmount"))
                Spread.Cells(intRow, 1).Note = CStr(IIf(IsDBNull(drFound(0)("FootNotesCY")), "", drFound(0)("FootNotesCY")))
            End If
            If Spread.ColumnCount > 2 AndAlso IsDataCell(Spread, intRow, 2) AndAlso Not HasFormula(Spread, intRow, 2) Then
                SetCellValue(Spread, intRow, 2, drFound(0)("PYAmount"))
                Spread.Cells(intRow, 2).Note = CStr(IIf(IsDBNull(drFound(0)("FootNotesPY")), "", drFound(0)("FootNotesPY")))
            End If
        Next
        blnLoadFromSave = True
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_LoadVerticleSpreadDetails")
        Resume L0
    End Sub

    ''' <summary>
    ''' Replaces the saved rows of [TableName] for the current company, year and report type with
    ''' one row per element row of the grid (abstract grey rows are left out). Sets blnSaved.
    ''' </summary>
    Public Sub SaveVerticleSpreadDetails(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal TableName As String)
        On Error GoTo L1
        Dim da As SqlDataAdapter = Nothing
        Dim cb As SqlCommandBuilder
        Dim dt As DataTable
        Dim dr As DataRow
        Dim strElement As String
        Dim intRow As Integer

        blnSaved = False
        dt = PrepareSave(TableName, " Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType", strFY, Nothing, da)
        For intRow = 0 To Spread.RowCount - 1
            strElement = TagText(Spread.Cells(intRow, 0).Tag)
            If strElement = "" Or Spread.ColumnCount < 2 Then Continue For
            If Spread.Cells(intRow, 1).BackColor.ToArgb = AbstractColor.ToArgb Then Continue For
            dr = dt.NewRow
            dr("CompanyID") = intCompanyID
            dr("FY") = strFY
            dr("ReportType") = intNatureOfReport
            dr("ElementName") = strElement
            If IsDataCell(Spread, intRow, 1) Then
                dr("CYAmount") = GetCellValue(Spread, intRow, 1)
                dr("FootNotesCY") = Spread.Cells(intRow, 1).Note & ""
            End If
            If Spread.ColumnCount > 2 AndAlso IsDataCell(Spread, intRow, 2) Then
                dr("PYAmount") = GetCellValue(Spread, intRow, 2)
                dr("FootNotesPY") = Spread.Cells(intRow, 2).Note & ""
            End If
            dt.Rows.Add(dr)
        Next
        cb = New SqlCommandBuilder(da)
        da.Update(dt)
        blnSaved = True
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_SaveVerticleSpreadDetails")
        Resume L0
    End Sub
#End Region

#Region "List grids (one row per grid row)"
    ''' <summary>
    ''' Loads a list grid saved by SaveHoriZontalSpreadDetailsWithHeader.
    ''' </summary>
    Public Sub LoadHorizontalSpreadDetails(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableName As String)
        LoadHorizontalSpreadDetailsWithHeader(Spread, FY, TableName, -1)
    End Sub

    ''' <summary>
    ''' Fills a list grid from [TableName]: saved row n (in ID order) goes to grid row n, each
    ''' column from the database column named by the column's Tag. FY is the YearDetail the rows
    ''' were saved under. The grid grows to hold every saved row. Sets blnLoadFromSave.
    ''' </summary>
    Public Sub LoadHorizontalSpreadDetailsWithHeader(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableName As String, ByVal intHeader As Integer)
        On Error GoTo L1
        Dim dt As DataTable
        Dim intRow As Integer
        Dim intCol As Integer
        Dim strField As String

        blnLoadFromSave = False
        dt = ReadSaved(TableName, " Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail", strFY, If(FY, ""))
        If dt.Rows.Count = 0 Then GoTo L0
        If Spread.RowCount < dt.Rows.Count Then Spread.RowCount = dt.Rows.Count
        For intRow = 0 To dt.Rows.Count - 1
            For intCol = 0 To Spread.ColumnCount - 1
                strField = ColumnField(Spread, intCol)
                If strField <> "" AndAlso dt.Columns.Contains(strField) AndAlso Not HasFormula(Spread, intRow, intCol) Then
                    SetCellValue(Spread, intRow, intCol, dt.Rows(intRow)(strField))
                End If
            Next
        Next
        blnLoadFromSave = True
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_LoadHorizontalSpreadDetailsWithHeader")
        Resume L0
    End Sub

    ''' <summary>
    ''' Replaces the saved rows of [TableName] for the current company, year, report type and
    ''' YearDetail FY with one row per filled grid row, one database column per column Tag.
    ''' intHeader is the column that heads (identifies) a row: when it is 0 or more, rows with
    ''' that column empty are not saved; -1 saves every filled row. Sets blnSaved.
    ''' </summary>
    Public Sub SaveHoriZontalSpreadDetailsWithHeader(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableName As String, ByVal intHeader As Integer)
        On Error GoTo L1
        Dim da As SqlDataAdapter = Nothing
        Dim cb As SqlCommandBuilder
        Dim dt As DataTable
        Dim dr As DataRow
        Dim intRow As Integer
        Dim intCol As Integer
        Dim blnData As Boolean

        blnSaved = False
        dt = PrepareSave(TableName, " Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail", strFY, If(FY, ""), da)
        For intRow = 0 To Spread.RowCount - 1
            blnData = False
            For intCol = 0 To Spread.ColumnCount - 1
                If ColumnField(Spread, intCol) <> "" AndAlso Not HasFormula(Spread, intRow, intCol) AndAlso Trim(GetCellValue(Spread, intRow, intCol)) <> "" Then blnData = True
            Next
            If blnData = False Then Continue For
            If intHeader >= 0 AndAlso intHeader < Spread.ColumnCount AndAlso Trim(Spread.Cells(intRow, intHeader).Text) = "" Then Continue For

            dr = dt.NewRow
            dr("CompanyID") = intCompanyID
            dr("FY") = strFY
            dr("ReportType") = intNatureOfReport
            dr("YearDetail") = FY
            For intCol = 0 To Spread.ColumnCount - 1
                If ColumnField(Spread, intCol) <> "" Then dr(ColumnField(Spread, intCol)) = GetCellValue(Spread, intRow, intCol)
            Next
            dt.Rows.Add(dr)
        Next
        cb = New SqlCommandBuilder(da)
        da.Update(dt)
        blnSaved = True
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_SaveHoriZontalSpreadDetailsWithHeader")
        Resume L0
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the rows of [TableName] saved for the current company, year,
    ''' report type and YearDetail FY, and clears the grid from column intStartCol.
    ''' </summary>
    Public Sub DeleteTableDetails(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableName As String, ByVal intStartCol As Integer)
        On Error GoTo L1
        Dim cmd As SqlCommand
        If MsgBox("Do you want to delete All Data saved in the form?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            OpenConnection()
            StrSql = "Delete From " & BracketTableName(TableName) & " Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail"
            cmd = New SqlCommand(StrSql, cnTpXBRL)
            AddKeyParameters(cmd, strFY)
            cmd.Parameters.AddWithValue("@YearDetail", If(FY, ""))
            cmd.ExecuteNonQuery()
            ClearSpread(Spread, intStartCol)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_DeleteTableDetails")
        Resume L0
    End Sub

    ''' <summary>
    ''' Blanks the entered values from column intStartCol on. Labels, abstract cells, formula
    ''' totals, tags and formatting stay.
    ''' </summary>
    Public Sub ClearSpread(ByRef Spread As FarPoint.Win.Spread.SheetView, Optional ByVal intStartCol As Integer = 0)
        Dim intRow As Integer
        Dim intCol As Integer
        For intRow = 0 To Spread.RowCount - 1
            For intCol = intStartCol To Spread.ColumnCount - 1
                If IsDataCell(Spread, intRow, intCol) And Not HasFormula(Spread, intRow, intCol) Then
                    Spread.Cells(intRow, intCol).Text = ""
                    Spread.Cells(intRow, intCol).Note = ""
                End If
            Next
        Next
    End Sub
#End Region

#Region "Labels, rules and definitions"
    ''' <summary>
    ''' The element's label from [LabelDefination] ([Cost - LabelDefination] when blnCost),
    ''' prefixed by strIndent; the element name itself when it has no label.
    ''' </summary>
    Public Function GetLabel(ByVal strElement As String, Optional ByVal strIndent As String = "", Optional ByVal blnCost As Boolean = False) As String
        On Error GoTo L1
        Dim strLabel As String
        strLabel = LookupElement(IIf(blnCost, "[Cost - LabelDefination]", "[LabelDefination]"), "Label", strElement)
        If strLabel = "" Then strLabel = strElement Else strLabel = strLabel & strElement.Replace("*", "").Trim.Substring(TaxonomyElement(strElement).Length).Replace("-", " - ")
        GetLabel = strIndent & strLabel
L0:
        Exit Function
L1:
        LogError(Err.Description, "TPXBRL_GetLabel")
        GetLabel = strIndent & strElement
        Resume L0
    End Function

    ''' <summary>
    ''' The element's business rules from [BusinessRules] ([Cost - BusinessRules] when blnCost),
    ''' one per line.
    ''' </summary>
    Public Function LoadRule(ByVal strElement As String, ByVal blnCost As Boolean) As String
        On Error GoTo L1
        Dim cmd As SqlCommand
        Dim dtrd As SqlDataReader
        Dim strRule As String = ""
        OpenConnection()
        cmd = New SqlCommand("Select BusinessRule From " & IIf(blnCost, "[Cost - BusinessRules]", "[BusinessRules]") & " Where ElementName = @ElementName", cnTpXBRL)
        cmd.Parameters.AddWithValue("@ElementName", TaxonomyElement(strElement))
        dtrd = cmd.ExecuteReader
        While dtrd.Read
            If Not IsDBNull(dtrd("BusinessRule")) Then
                If strRule <> "" Then strRule = strRule & vbCrLf
                strRule = strRule & dtrd("BusinessRule")
            End If
        End While
        dtrd.Close()
        LoadRule = strRule
L0:
        Exit Function
L1:
        LogError(Err.Description, "TPXBRL_LoadRule")
        LoadRule = ""
        Resume L0
    End Function

    ''' <summary>
    ''' The element's definition from [LabelDefination] ([Cost - LabelDefination] when blnCost).
    ''' </summary>
    Public Function LoadLabelDefination(ByVal strElement As String, ByVal blnCost As Boolean) As String
        On Error GoTo L1
        LoadLabelDefination = LookupElement(IIf(blnCost, "[Cost - LabelDefination]", "[LabelDefination]"), "Defination", strElement)
        ' The element's reference in the taxonomy (prefix, name, data type, period type) comes first.
        Dim dt As DataTable = IIf(blnCost, dtTaxonomyCost, dtTaxonomy)
        Dim drElement() As DataRow = If(dt Is Nothing, New DataRow() {}, dt.Select("ElementName = '" & TaxonomyElement(strElement).Replace("'", "''") & "'"))
        If drElement.Length > 0 Then
            LoadLabelDefination = drElement(0)("Prefix") & ":" & drElement(0)("ElementName") & vbCrLf & "Data type : " & drElement(0)("DataType") & vbCrLf & "Period type : " & drElement(0)("PeriodType") & IIf(LoadLabelDefination <> "", vbCrLf & LoadLabelDefination, "")
        End If
L0:
        Exit Function
L1:
        LogError(Err.Description, "TPXBRL_LoadLabelDefination")
        LoadLabelDefination = ""
        Resume L0
    End Function

    ''' <summary>
    ''' Loads the taxonomy tables: dtTaxonomy and dtTaxonomyCost from [Taxonomy] and
    ''' [Cost - Taxonomy], and their mandatory elements (Mandatory = 1) into dtMandatory and
    ''' dtMandatoryCost.
    ''' </summary>
    Public Sub LoadMandatoryElement()
        On Error GoTo L1
        Dim da As SqlDataAdapter
        OpenConnection()
        dtTaxonomy = New DataTable
        da = New SqlDataAdapter("Select * From [Taxonomy]", cnTpXBRL)
        da.Fill(dtTaxonomy)
        dtMandatory = New DataTable
        da = New SqlDataAdapter("Select * From [Taxonomy] Where Mandatory = 1", cnTpXBRL)
        da.Fill(dtMandatory)
        dtTaxonomyCost = New DataTable
        da = New SqlDataAdapter("Select * From [Cost - Taxonomy]", cnTpXBRL)
        da.Fill(dtTaxonomyCost)
        dtMandatoryCost = New DataTable
        da = New SqlDataAdapter("Select * From [Cost - Taxonomy] Where Mandatory = 1", cnTpXBRL)
        da.Fill(dtMandatoryCost)
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_LoadMandatoryElement")
        Resume L0
    End Sub

    ''' <summary>
    ''' True for elements the taxonomy marks as reported only in consolidated statements.
    ''' </summary>
    Public Function ISConsolidated(ByVal strElement As String) As Boolean
        Dim drFound As DataRow()
        If dtTaxonomy Is Nothing Then Return False
        drFound = dtTaxonomy.Select("ElementName = '" & Replace(strElement, "'", "''") & "'")
        If drFound.Length = 0 Then Return False
        Return Val(IIf(IsDBNull(drFound(0)("Consolidated")), 0, drFound(0)("Consolidated"))) = 1
    End Function

    ''' <summary>
    ''' The SQL condition on the current report type, appended after a Where clause.
    ''' </summary>
    Public Function GetNatureOfReportSearchCriteria() As String
        Return " And ReportType = " & intNatureOfReport.ToString & " "
    End Function

    ''' <summary>
    ''' How many value columns (from column 1) hold typed data.
    ''' </summary>
    Public Function CheckTotalNoOfColumnWithData(ByRef Spread As FarPoint.Win.Spread.SheetView) As Integer
        Dim intCount As Integer = 0
        For intCol As Integer = 1 To Spread.ColumnCount - 1
            If ColumnHasData(Spread, intCol) Then intCount = intCount + 1
        Next
        Return intCount
    End Function
#End Region

#Region "Text for the instance documents"
    ''' <summary>
    ''' Removes the characters XML 1.0 does not allow from a fact value. The writer escapes the
    ''' markup characters itself.
    ''' </summary>
    Public Function ReplaceSpecialCharacter(ByVal strValue As String) As String
        Dim sb As New System.Text.StringBuilder
        If strValue Is Nothing Then Return ""
        For Each ch As Char In strValue
            If ch = vbTab Or ch = vbCr Or ch = vbLf Or AscW(ch) >= 32 And AscW(ch) <> &HFFFE And AscW(ch) <> &HFFFF Then sb.Append(ch)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Reduces converted HTML to the body's content on one line, as a text-block fact holds it.
    ''' </summary>
    Public Function CleanHtml(ByVal strHtml As String) As String
        Dim intStart As Integer
        Dim intEnd As Integer
        strHtml = ReplaceSpecialCharacter(strHtml)
        intStart = strHtml.IndexOf("<body", StringComparison.OrdinalIgnoreCase)
        If intStart >= 0 Then
            intStart = strHtml.IndexOf(">", intStart) + 1
            intEnd = strHtml.IndexOf("</body>", intStart, StringComparison.OrdinalIgnoreCase)
            If intEnd < 0 Then intEnd = strHtml.Length
            strHtml = strHtml.Substring(intStart, intEnd - intStart)
        End If
        Return strHtml.Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " ").Trim
    End Function
#End Region

#Region "Validation"
    ''' <summary>
    ''' Writes one finding into frmValidation: the element's label, the message, the year or
    ''' member, and the source row and column the validation window marks when clicked.
    ''' </summary>
    Friend Sub AddValidationRow(ByVal strLabel As String, ByVal strMessage As String, ByVal strYear As String, ByVal intRow As Integer, ByVal intCol As Integer)
        With frmValidation.sprvalidation_Sheet1
            If ValidationRow > .RowCount - 1 Then .RowCount = ValidationRow + 1
            .Cells(ValidationRow, 0).Text = strLabel
            .Cells(ValidationRow, 1).Text = strMessage
            .Cells(ValidationRow, 2).Text = strYear
            .Cells(ValidationRow, 4).Text = intRow.ToString
            .Cells(ValidationRow, 5).Text = intCol.ToString
            .Rows.Get(ValidationRow).Height = .Rows.Get(ValidationRow).GetPreferredHeight
        End With
        ValidationRow = ValidationRow + 1
    End Sub

    Friend Function IsMandatory(ByVal strElement As String, ByVal blnCost As Boolean) As Boolean
        Dim dt As DataTable = IIf(blnCost, dtMandatoryCost, dtMandatory)
        If dt Is Nothing Or strElement = "" Then Return False
        Return dt.Select("ElementName = '" & TaxonomyElement(strElement).Replace("'", "''") & "'").Length > 0
    End Function

    ''' <summary>
    ''' Checks a vertical schedule: every mandatory element row needs its current-year value (a
    ''' hidden row's value is its form's rtxtDisclosure box, shown in the row's place).
    ''' </summary>
    Public Sub ValidateSheet(ByRef Spread As FarPoint.Win.Spread.SheetView)
        On Error GoTo L1
        Dim strElement As String
        ActiveSheet = Spread
        For intRow As Integer = 0 To Spread.RowCount - 1
            strElement = TagText(Spread.Cells(intRow, 0).Tag)
            If IsMandatory(strElement, False) AndAlso Spread.ColumnCount > 1 AndAlso Trim(If(Spread.Rows.Get(intRow).Visible, GetCellValue(Spread, intRow, 1), HiddenRowText(Spread, intRow))) = "" Then
                AddValidationRow(GetLabel(strElement), "It is Mandatory", strFY, intRow, 1)
            End If
        Next
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_ValidateSheet")
        Resume L0
    End Sub

    ''' <summary>
    ''' The text of the rtxtDisclosure box of the form whose grid shows Spread; the cell's value
    ''' when that form has no such box.
    ''' </summary>
    Private Function HiddenRowText(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer) As String
        For Each frm As Form In frmMainForm.MdiChildren
            For Each ctl As Control In frm.Controls
                If TypeOf ctl Is FarPoint.Win.Spread.FpSpread AndAlso CType(ctl, FarPoint.Win.Spread.FpSpread).ActiveSheet Is Spread AndAlso frm.Controls.Find("rtxtDisclosure", True).Length > 0 Then Return frm.Controls.Find("rtxtDisclosure", True)(0).Text
            Next
        Next
        Return GetCellValue(Spread, intRow, 1)
    End Function

    Public Sub ValidatePLSheet(ByRef Spread As FarPoint.Win.Spread.SheetView)
        ValidateSheet(Spread)
    End Sub

    ''' <summary>
    ''' Checks a detail table. A list grid (column Tags): every row filled by the user (hidden
    ''' columns, such as the member names filled beforehand, do not count) needs a value in each
    ''' mandatory column. A sheet whose rows are elements and columns records: every mandatory row
    ''' needs a value in each filled column (column 1 when none is filled). FY goes in the year
    ''' column of the findings.
    ''' </summary>
    Public Sub ValidateBSDetailTable(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String)
        ValidateDetailTable(Spread, FY, False)
    End Sub

    Public Sub ValidatePLDetailTable(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String)
        ValidateDetailTable(Spread, FY, False)
    End Sub

    Friend Sub ValidateDetailTable(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal strYear As String, ByVal blnCost As Boolean)
        On Error GoTo L1
        Dim intRow As Integer
        Dim intCol As Integer
        Dim strElement As String
        Dim blnListGrid As Boolean = False
        Dim blnData As Boolean
        Dim lstColumns As New List(Of Integer)

        ActiveSheet = Spread
        For intCol = 0 To Spread.ColumnCount - 1
            If ColumnField(Spread, intCol) <> "" Then blnListGrid = True
        Next
        ' A cost sheet whose rows carry element Tags keeps one record per column, whatever its
        ' columns' Tags say.
        For intRow = 0 To Spread.RowCount - 1
            If blnCost AndAlso TagText(Spread.Rows.Get(intRow).Tag) <> "" Then blnListGrid = False
        Next

        If blnListGrid Then
            For intRow = 0 To Spread.RowCount - 1
                blnData = False
                For intCol = 0 To Spread.ColumnCount - 1
                    If ColumnField(Spread, intCol) <> "" AndAlso Spread.Columns.Get(intCol).Visible AndAlso Not HasFormula(Spread, intRow, intCol) AndAlso Trim(GetCellValue(Spread, intRow, intCol)) <> "" Then blnData = True
                Next
                If blnData = False Then Continue For
                For intCol = 0 To Spread.ColumnCount - 1
                    strElement = ColumnField(Spread, intCol)
                    If IsMandatory(strElement, blnCost) AndAlso Trim(GetCellValue(Spread, intRow, intCol)) = "" Then
                        AddValidationRow(GetLabel(strElement, "", blnCost), "It is Mandatory", IIf(blnCost, "Row " & (intRow + 1).ToString, strYear), intRow, intCol)
                    End If
                Next
            Next
        ElseIf blnCost Then
            ' Each column is one record (an auditor, a product group): each needs every mandatory row.
            For intCol = 1 To Spread.ColumnCount - 1
                If ColumnHasData(Spread, intCol) Then lstColumns.Add(intCol)
            Next
            If lstColumns.Count = 0 And Spread.ColumnCount > 1 Then lstColumns.Add(1)
            For intRow = 0 To Spread.RowCount - 1
                For Each intCol In lstColumns
                    strElement = RowField(Spread, intRow, intCol)
                    If strElement = "" Then strElement = TagText(Spread.Cells(intRow, 0).Tag)
                    If IsMandatory(strElement, True) AndAlso IsDataCell(Spread, intRow, intCol) AndAlso Trim(GetCellValue(Spread, intRow, intCol)) = "" Then
                        AddValidationRow(GetLabel(strElement, "", True), "It is Mandatory", Spread.Columns.Get(intCol).Label & "", intRow, intCol)
                    End If
                Next
            Next
        Else
            ' The columns are members of one element row: a mandatory row needs a value in one of them.
            For intRow = 0 To Spread.RowCount - 1
                strElement = RowField(Spread, intRow, 0)
                If Not IsMandatory(strElement, False) Then Continue For
                blnData = False
                For intCol = 1 To Spread.ColumnCount - 1
                    If IsDataCell(Spread, intRow, intCol) AndAlso Trim(GetCellValue(Spread, intRow, intCol)) <> "" Then blnData = True
                Next
                If blnData = False Then AddValidationRow(GetLabel(strElement), "It is Mandatory", strYear, intRow, 0)
            Next
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_ValidateDetailTable")
        Resume L0
    End Sub
#End Region

#Region "Form locks"
    ''' <summary>
    ''' True when another computer has this form open for the current company; UserCompName is
    ''' then that computer's name.
    ''' </summary>
    Public Function GetFormStatus(ByVal strFormName As String) As Boolean
        On Error GoTo L1
        Dim cmd As SqlCommand
        Dim objName As Object
        GetFormStatus = False
        UserCompName = ""
        OpenConnection()
        StrSql = "Select ComputerName From ManageXBRLForms Where CompanyID = @CompanyID And FormName = @FormName And ComputerName <> @ComputerName"
        cmd = New SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmd.Parameters.AddWithValue("@FormName", strFormName)
        cmd.Parameters.AddWithValue("@ComputerName", Environment.MachineName)
        objName = cmd.ExecuteScalar()
        If objName IsNot Nothing AndAlso Not IsDBNull(objName) Then
            UserCompName = CStr(objName)
            GetFormStatus = True
        End If
L0:
        Exit Function
L1:
        LogError(Err.Description, "TPXBRL_GetFormStatus")
        Resume L0
    End Function

    ''' <summary>
    ''' Records that this computer has the form open for the current company.
    ''' </summary>
    Public Sub setFormStatus(ByVal strFormName As String, ByVal frm As Form)
        On Error GoTo L1
        Dim cmd As SqlCommand
        deleteFormStatus(strFormName)
        StrSql = "Insert Into ManageXBRLForms (CompanyID, ComputerName, FormName, FormDescription) Values (@CompanyID, @ComputerName, @FormName, @FormDescription)"
        cmd = New SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmd.Parameters.AddWithValue("@ComputerName", Environment.MachineName)
        cmd.Parameters.AddWithValue("@FormName", strFormName)
        cmd.Parameters.AddWithValue("@FormDescription", frm.Text)
        cmd.ExecuteNonQuery()
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_setFormStatus")
        Resume L0
    End Sub

    ''' <summary>
    ''' Releases this computer's lock on the form; "ALL" releases all of this computer's locks.
    ''' </summary>
    Public Sub deleteFormStatus(ByVal strFormName As String)
        On Error GoTo L1
        Dim cmd As SqlCommand
        OpenConnection()
        If strFormName = "ALL" Then
            StrSql = "Delete From ManageXBRLForms Where ComputerName = @ComputerName"
        Else
            StrSql = "Delete From ManageXBRLForms Where ComputerName = @ComputerName And CompanyID = @CompanyID And FormName = @FormName"
        End If
        cmd = New SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@ComputerName", Environment.MachineName)
        cmd.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmd.Parameters.AddWithValue("@FormName", strFormName)
        cmd.ExecuteNonQuery()
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_deleteFormStatus")
        Resume L0
    End Sub
#End Region

#Region "Grid display and printing"
    ''' <summary>
    ''' Locks the formula cells of the value columns (intPYCol -1 when there is none) and gives
    ''' them the totals colour.
    ''' </summary>
    Public Sub LockFormulaFields(ByRef Spread As FarPoint.Win.Spread.FpSpread, ByVal intCYCol As Integer, ByVal intPYCol As Integer)
        Dim sheet As FarPoint.Win.Spread.SheetView = Spread.ActiveSheet
        For intRow As Integer = 0 To sheet.RowCount - 1
            For Each intCol As Integer In New Integer() {intCYCol, intPYCol}
                If intCol >= 0 AndAlso intCol < sheet.ColumnCount AndAlso HasFormula(sheet, intRow, intCol) Then
                    sheet.Cells(intRow, intCol).Locked = True
                    sheet.Cells(intRow, intCol).TabStop = False
                    sheet.Cells(intRow, intCol).BackColor = FormulaColor
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Prints the grid's sheet with the given header and footer.
    ''' </summary>
    Public Sub PrintSpreadSheet(ByRef Spread As FarPoint.Win.Spread.FpSpread, ByVal strHeader As String, ByVal strFooter As String)
        On Error GoTo L1
        Spread.ActiveSheet.PrintInfo.Header = strHeader
        Spread.ActiveSheet.PrintInfo.Footer = strFooter
        Spread.ActiveSheet.PrintInfo.JobName = strHeader
        Spread.PrintSheet(-1)
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_PrintSpreadSheet")
        Resume L0
    End Sub
#End Region

#Region "Settings"
    ''' <summary>
    ''' Builds the default settings (colours, the connection to the local SQL Server, this PC as
    ''' the licence server) and writes them to ApplicationSetting12.xml beside the program.
    ''' </summary>
    Public Sub CreateApplicationSetting()
        On Error GoTo L1
        Dim dt As New DataTable("ApplicationSetting")
        dt.Columns.Add("KeyName", GetType(String))
        dt.Columns.Add("KeyValue", GetType(String))
        dt.Rows.Add("Red", "207")
        dt.Rows.Add("Green", "239")
        dt.Rows.Add("Blue", "239")
        dt.Rows.Add("SQLConnectionString", "Data Source=127.0.0.1,1433;Initial Catalog=GalreRen XBRL 2012;User ID=sa;Password=sa")
        dt.Rows.Add("SQlServerName", "127.0.0.1,1433")
        dt.Rows.Add("InstallationType", "0")
        dt.Rows.Add("AuthenticationMode", "1")
        dt.Rows.Add("UserName", "sa")
        dt.Rows.Add("Password", "sa")
        dt.Rows.Add("ServerPCName", UCase(SystemInformation.ComputerName))
        dsApplicationSetting = New DataSet
        dsApplicationSetting.Tables.Add(dt)
        dsApplicationSetting.WriteXml(Application.StartupPath & "\ApplicationSetting12.xml")
L0:
        Exit Sub
L1:
        LogError(Err.Description, "TPXBRL_CreateApplicationSetting")
        Resume L0
    End Sub
#End Region

    ''' <summary>Rolls back a save's transaction after an error; one that has already ended is left alone.</summary>
    Public Sub RollbackQuietly(ByVal tran As SqlTransaction)
        If tran Is Nothing Then Exit Sub
        Try
            tran.Rollback()
        Catch ex As Exception
            ' The transaction has already ended on the server, so there is nothing to undo.
        End Try
    End Sub

End Module
