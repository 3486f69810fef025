' Writes XBRL facts into an instance document that an XmlTextWriter is building. A provisions
' breakup table is read from SQL Server, and each element-and-member cell becomes a fact. The
' element prefix, abstract flag, data type and period type come from the taxonomy table. Each fact
' is tagged with an id, a context reference and, for numeric types, decimals and a unit. Every
' fact written is logged in dtElementTaging, and the same log is checked so an element is not
' repeated within one context. The ByRef counter lnTAG supplies the ids and carries them between
' calls.
Imports System
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Data.OleDb
Imports System.Xml
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.CalcEngine
Imports System.Net.Mail
Imports System.Drawing
Imports System.Data.SqlClient

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Writes one in-ca fact with a duration context built from "D" and the last four characters of
    ''' TPXBRL.strFY, then logs its element name and tag. Unlike the method below, this one uses
    ''' lnTAG as passed without incrementing it, so the caller must advance the counter between
    ''' calls to keep ids unique.
    ''' </summary>
    Private Sub WriteGeneralInformation(ByVal strElementName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, _
           ByVal strElementValue As String)
        textWriter.WriteStartElement("in-ca:" & strElementName)
        textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
        textWriter.WriteAttributeString("contextRef", "D" & Microsoft.VisualBasic.Right(TPXBRL.strFY, 4))
        textWriter.WriteString(strElementValue)
        textWriter.WriteEndElement()
        ' The log row sets only ElementName and TAGName, so ContextRefence, TableName and
        ' CompanyID are left unset for general-information facts.
        Dim drTAG As DataRow
        drTAG = dtElementTaging.NewRow
        drTAG.Item("ElementName") = strElementName
        drTAG.Item("TAGName") = "TAG" & lnTAG.ToString
        dtElementTaging.Rows.Add(drTAG)
    End Sub
    ''' <summary>
    ''' Reads one provisions breakup table and writes a fact for every member column and every row
    ''' the taxonomy recognises. Each cell that is mandatory, non-empty or non-zero becomes a fact.
    ''' Columns are the outer loop, so facts come out grouped by member. The strStartElement
    ''' argument is replaced before use, so the axis is always ClassificationBasedOnTimePeriodAxis.
    ''' intRowRef is not read here.
    ''' </summary>
    Private Sub WriteDiscloserofBreakupofProvision(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, _
         ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0)
        ' Any error jumps to L4, which closes an open fact element, shows a message and resumes at the
        ' statement after the failing one, so the remaining rows and columns are still processed.
        On Error GoTo L4
        Dim blnPrefix As Boolean, blnDatawriten As Boolean, blnContentExists As Boolean
        Dim adpCYPY As SqlDataAdapter, ds As New DataSet, dt As New DataTable, drTAG As DataRow
        Dim intColumn As Integer, intRow As Integer
        Dim strStartElementPrefix As String, strContextRefence As String, strElementName As String
        Dim strElementPrefix As String
        Dim strDisclosure As String
        Dim webDisclosureCY As WebBrowser
        Dim objHTML As RTFtoHTML
        blnContentExists = False

        ' The shared connection is recreated from the registered connection string when closed or
        ' broken, so the fill below never runs on an unusable connection.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' The table name is bracket-quoted with "]" doubled, and the row filters are passed as
        ' parameters. Ordering by ID keeps facts in the order the rows were entered.
        StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        adpCYPY = New SqlDataAdapter(StrSql, cnTpXBRL)
        adpCYPY.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        ' A Nothing FY or year detail is sent as an empty string rather than a null parameter.
        adpCYPY.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adpCYPY.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        adpCYPY.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        adpCYPY.Fill(ds, strTableName)
        ' The fill names the result table after strTableName, so the same name retrieves it from
        ' the DataSet.
        dt = ds.Tables(strTableName)
        Dim strDimensionName As String, strDimensionValue As String, strCompareDimensionValue As String
        strCompareDimensionValue = ""
        ' The axis name and its taxonomy prefix are passed to CreateContextReferenceNew for every
        ' dimensional context built below.
        strStartElement = "ClassificationBasedOnTimePeriodAxis"
        strStartElementPrefix = dtTaxonomy.Select("ElementName='" & strStartElement & "'")(0).Item("Prefix")

        For intColumn = 0 To dt.Columns.Count - 1
            strDimensionValue = ""
            ' Only columns whose names end in "Member" hold values. All other columns, such as
            ' ElementName and the filter columns, are skipped.
            If dt.Columns(intColumn).ColumnName.EndsWith("Member") Then

                strDimensionName = dt.Columns(intColumn).ColumnName
                ' Asterisks in column and element names are stripped, so "*XMember" and "XMember"
                ' resolve to the same column.
                strDimensionName = strDimensionName.Replace("*", "").Trim
                strDimensionValue = ""
                ' A member column is processed only when a row named Provisions exists and its
                ' cell in that column is not empty. The Provisions row therefore acts as a switch
                ' for the whole column.
                If dt.Select("ElementName='Provisions'").Length > 0 Then
                    If dt.Select("ElementName='Provisions'")(0).Item(strDimensionName) <> "" Then
                        For intRow = 0 To dt.Rows.Count - 1
                            blnDatawriten = False
                            strDisclosure = ""
                            strElementName = dt.Rows(intRow).Item("ElementName")
                            strElementName = strElementName.Replace("*", "").Trim
                            ' Balance suffixes are cut by their exact lengths: 8 for "-Opening"
                            ' and "-Closing", 16 for "-Brought Forward", and 25 for "-Carried to
                            ' Balance Sheet". For example, "X-Opening" becomes the taxonomy
                            ' element "X". The suffix itself is kept in strElementName to choose
                            ' the period below.
                            If strElementName.EndsWith("-Opening") Then
                                strDisclosure = strElementName.Substring(0, strElementName.Length - 8)
                            ElseIf strElementName.EndsWith("-Closing") Then
                                strDisclosure = strElementName.Substring(0, strElementName.Length - 8)
                            ElseIf strElementName.EndsWith("-Brought Forward") Then
                                strDisclosure = strElementName.Substring(0, strElementName.Length - 16)
                            ElseIf strElementName.EndsWith("-Carried to Balance Sheet") Then
                                strDisclosure = strElementName.Substring(0, strElementName.Length - 25)
                            Else
                                strDisclosure = strElementName
                            End If
                            ' Rows whose base name is not in the taxonomy jump to L3, so no fact
                            ' or context is written for them.
                            If dtTaxonomy.Select("ElementName ='" & strDisclosure & "'").Length = 0 Then
                                GoTo L3
                            End If
                            strElementPrefix = dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("Prefix")
                            ' Abstract elements carry no values and are never written.
                            If dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("Abstract") <> "true" Then
                                ' Elements listed in dtMandatory are written even when their cell
                                ' is empty or zero.
                                If dtMandatory.Select("ElementName='" & strDisclosure & "'").Length > 0 Then
                                    blnDatawriten = True
                                End If
                                If blnDatawriten = False Then
                                    ' Non-mandatory cells that are empty or DBNull are skipped.
                                    ' Numeric types must also be non-zero, so "0" is skipped while
                                    ' "12.5" is written.
                                    If IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), "", dt.Rows(intRow).Item(strDimensionName)) <> "" Then
                                        Select Case dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("DataType")
                                            Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                                If Val(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), 0, dt.Rows(intRow).Item(strDimensionName))) <> 0 Then blnDatawriten = True
                                            Case Else
                                                blnDatawriten = True
                                        End Select
                                    End If

                                End If
                                If blnDatawriten = True Then
                                    strContextRefence = ""
                                    ' Duration elements use a "D" context for the year taken from
                                    ' the last four characters of strYearDetail. For example, a
                                    ' value ending in 2025 gives D2025.
                                    If dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("PeriodType") = "duration" Then

                                        ' NatureOfOtherProvisions and ShareProvisionsJointVentures
                                        ' get a plain year context with no member. All other
                                        ' elements get a dimensional context with the member
                                        ' appended after a dash.
                                        If strDisclosure = "NatureOfOtherProvisions" Or strDisclosure = "ShareProvisionsJointVentures" Then
                                            CreateContextReferenceCYPY("D", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                            strContextRefence = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                        Else
                                            CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strDimensionValue, textWriter, strDimensionName, strStartElementPrefix, strStartElement, strDimensionName, "", "", "", "", "", "", False, "")
                                            ' The reference appends whatever strDimensionValue
                                            ' holds once CreateContextReferenceNew returns.
                                            strContextRefence = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strDimensionValue
                                        End If
                                    ElseIf dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("PeriodType") = "instant" Then
                                        ' Opening and brought-forward balances are instants at the
                                        ' end of the prior year. The string year minus 1 is
                                        ' converted numerically, so a year detail ending in 2025
                                        ' gives I2024. Closing and all other instant rows use
                                        ' I2025.
                                        If strElementName.EndsWith("-Opening") Or strElementName.EndsWith("-Brought Forward") Then
                                            If strDisclosure = "NatureOfOtherProvisions" Or strDisclosure = "ShareProvisionsJointVentures" Then
                                                CreateContextReferenceCYPY("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, textWriter)
                                                strContextRefence = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString
                                            Else
                                                CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, strDimensionValue, textWriter, strDimensionName, strStartElementPrefix, strStartElement, strDimensionName, "", "", "", "", "", "", False, "")
                                                strContextRefence = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & strDimensionValue
                                            End If
                                        Else
                                            If strDisclosure = "NatureOfOtherProvisions" Or strDisclosure = "ShareProvisionsJointVentures" Then
                                                CreateContextReferenceCYPY("I", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                                strContextRefence = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                            Else
                                                CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strDimensionValue, textWriter, strDimensionName, strStartElementPrefix, strStartElement, strDimensionName, "", "", "", "", "", "", False, "")
                                                strContextRefence = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strDimensionValue
                                            End If
                                        End If
                                    End If

                                    Select Case dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("Abstract")
                                        Case "true"

                                        Case Else
                                            ' A fact is written only if dtElementTaging has no
                                            ' entry for the same element and context. If another
                                            ' row or column maps to the same pair, only the first
                                            ' one processed is kept.
                                            If dtElementTaging.Select("ElementName ='" & strDisclosure & "' And ContextRefence ='" & strContextRefence & "'").Length <= 0 Then
                                                ' lnTAG is incremented before use and passed ByRef,
                                                ' so ids stay unique across calls and the caller
                                                ' sees the last id used.
                                                lnTAG = lnTAG + 1
                                                textWriter.WriteStartElement(strElementPrefix & ":" & strDisclosure)
                                                ' blnPrefix marks an open element so that the L4
                                                ' handler can close it if writing the value fails.
                                                blnPrefix = True
                                                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)

                                                ' Decimals follow the data type. Monetary and shares
                                                ' use the caller's strDecimals, percent uses 4,
                                                ' decimal and pure use 2, and per-share uses INF.
                                                ' Non-numeric types get no decimals attribute.
                                                Select Case dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("DataType")
                                                    Case "xbrli:monetaryItemType"
                                                        textWriter.WriteAttributeString("decimals", strDecimals)
                                                    Case "num:percentItemType"
                                                        textWriter.WriteAttributeString("decimals", "4")
                                                    Case "xbrli:decimalItemType", "xbrli:pureItemType"
                                                        textWriter.WriteAttributeString("decimals", "2")
                                                    Case "num:perShareItemType"
                                                        textWriter.WriteAttributeString("decimals", "INF")
                                                    Case "xbrli:sharesItemType"
                                                        textWriter.WriteAttributeString("decimals", strDecimals)
                                                End Select
                                                ' An empty context is possible only when PeriodType
                                                ' is neither duration nor instant, and then
                                                ' contextRef is omitted.
                                                If strContextRefence <> "" Then textWriter.WriteAttributeString("contextRef", strContextRefence)
                                                Select Case dtTaxonomy.Select("ElementName='" & strDisclosure & "'")(0).Item("DataType")
                                                    Case "xbrli:monetaryItemType"
                                                        textWriter.WriteAttributeString("unitRef", "INR")
                                                        ' Monetary cells are passed to ConvertToActualAmount
                                                        ' together with the company's rounding level before
                                                        ' being written.
                                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), 0, dt.Rows(intRow).Item(strDimensionName)))))
                                                    Case "xbrli:decimalItemType"
                                                        textWriter.WriteAttributeString("unitRef", "INR")
                                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), 0, dt.Rows(intRow).Item(strDimensionName))))
                                                    Case "num:perShareItemType"
                                                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), 0, dt.Rows(intRow).Item(strDimensionName))))
                                                    Case "num:percentItemType"
                                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                                        ' Percent and pure values are stored as whole
                                                        ' percentages and written as fractions. For example,
                                                        ' 12.5 is written as 0.125.
                                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), 0, dt.Rows(intRow).Item(strDimensionName))) * 0.01)
                                                    Case "xbrli:pureItemType"
                                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), 0, dt.Rows(intRow).Item(strDimensionName))) * 0.01)
                                                    Case "xbrli:sharesItemType"
                                                        textWriter.WriteAttributeString("unitRef", "Shares")
                                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), 0, dt.Rows(intRow).Item(strDimensionName))))
                                                    Case "xbrli:dateItemType"
                                                        If IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), "", dt.Rows(intRow).Item(strDimensionName)) <> "" Then
                                                            ' Dates are parsed with CDate under the current
                                                            ' culture and written as yyyy-MM-dd. An empty cell
                                                            ' leaves the element with no content.
                                                            textWriter.WriteString(CDate(CStr(dt.Rows(intRow).Item(strDimensionName))).ToString("yyyy-MM-dd"))
                                                        End If
                                                    Case "xbrli:booleanItemType"
                                                        Dim xTrue As String
                                                        ' TRUE, 1, YES and Y, in any case and ignoring
                                                        ' surrounding spaces, become "true". Everything
                                                        ' else, including an empty cell, becomes "false".
                                                        Select Case UCase(CStr(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), "", dt.Rows(intRow).Item(strDimensionName))).Trim)
                                                            Case "TRUE", "1", "YES", "Y"
                                                                xTrue = "true"
                                                            Case Else
                                                                xTrue = "false"
                                                        End Select
                                                        textWriter.WriteString(xTrue)
                                                    Case "nonnum:textBlockItemType"
                                                        ' Text beginning with "{\" is loaded as RTF, and
                                                        ' other text is loaded as plain text. Either way,
                                                        ' rDisclosure then provides RTF for the HTML
                                                        ' conversion.
                                                        If IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), "", dt.Rows(intRow).Item(strDimensionName)).ToString.StartsWith("{\") Then
                                                            rDisclosure.Rtf = IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), "", dt.Rows(intRow).Item(strDimensionName))
                                                        Else
                                                            rDisclosure.Text = IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), "", dt.Rows(intRow).Item(strDimensionName))
                                                        End If
                                                        ' Text blocks that are blank after trimming produce
                                                        ' an element with no content.
                                                        If rDisclosure.Text.Trim <> "" Then
                                                            ' When ConvertToHTMLFile returns nothing, RTFtoHTML
                                                            ' output goes to a temp file that a hidden
                                                            ' WebBrowser loads. The browser's DocumentText is
                                                            ' then written. lnDisclosure gives each temp file
                                                            ' its own name.
                                                            If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                                webDisclosureCY = New Windows.Forms.WebBrowser
                                                                objHTML = New RTFtoHTML
                                                                objHTML.rtf = rDisclosure.Rtf
                                                                File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", objHTML.html)
                                                                webDisclosureCY.Visible = False
                                                                webDisclosureCY.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                                                ' Messages are pumped until the page finishes
                                                                ' loading. Without this loop, DocumentText could be
                                                                ' read before the document exists.
                                                                While webDisclosureCY.ReadyState <> WebBrowserReadyState.Complete
                                                                    Application.DoEvents()
                                                                End While
                                                                ' WriteString escapes the markup, so the HTML is
                                                                ' stored as text content of the text-block fact.
                                                                textWriter.WriteString(webDisclosureCY.DocumentText)
                                                                lnDisclosure = lnDisclosure + 1
                                                                webDisclosureCY.Stop()
                                                                webDisclosureCY.Dispose()
                                                            Else
                                                                textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                                            End If
                                                        End If
                                                    Case Else
                                                        ' All other types are written as trimmed text after
                                                        ' ReplaceSpecialCharacter.
                                                        textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dt.Rows(intRow).Item(strDimensionName)), "", dt.Rows(intRow).Item(strDimensionName))).Trim))
                                                End Select
                                                If blnPrefix Then textWriter.WriteEndElement()
                                                blnPrefix = False
                                                ' Each fact is logged with element, tag, context,
                                                ' table and company. The duplicate check above reads
                                                ' this log, as can later lookups by element or
                                                ' table.
                                                drTAG = dtElementTaging.NewRow
                                                drTAG.Item("ElementName") = strDisclosure
                                                drTAG.Item("TAGName") = "TAG" & lnTAG.ToString
                                                drTAG.Item("ContextRefence") = strContextRefence
                                                drTAG.Item("TableName") = strTableName
                                                drTAG.Item("CompanyID") = intCompanyID
                                                dtElementTaging.Rows.Add(drTAG)

                                            End If
                                    End Select
                                End If
                            End If
' Rows skipped as unknown to the taxonomy continue from this label with the next row.
L3:
                        Next

                    End If

                End If
            End If
        Next
        ' Exit Sub keeps normal completion from falling into the error handler.
        Exit Sub
L4:
        ' Any open fact element is closed first so that the XML stays well formed. Resume Next
        ' then continues with the statement after the one that failed.
        If blnPrefix Then textWriter.WriteEndElement() : blnPrefix = False
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume Next
    End Sub
End Class
