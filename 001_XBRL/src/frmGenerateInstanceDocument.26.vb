' Writes one block of XBRL facts from a schedule of raw materials, spare parts and components
' consumed, read from a database table, into an open XmlTextWriter. For each row and each column
' that names a non-abstract taxonomy element, it decides whether the value is worth writing,
' builds or reuses a period-and-member context, and then writes the fact with its decimals, unit
' and value. Every written fact gets a new id from the shared lnTAG counter and is logged in
' dtElementTaging. The form-level taxonomy tables, the open connection and the caller's writer are
' shared with the rest of the class.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every qualifying fact for one table and one year. The caller passes lnTAG ByRef so
    ''' fact ids stay unique across tables, and the writer must already be positioned inside the
    ''' instance root. When strConitionElement names a column, only rows with a non-empty value in
    ''' that column are written.
    ''' </summary>
    Private Sub WriteScheduleDetailsOfRawMaterialsSparePartsAndComponentsConsumed(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        On Error GoTo ErrHandler
        Dim dsForNotes As New DataSet
        Dim dtForNotes As New DataTable
        Dim objAdp As SqlDataAdapter
        Dim drow As DataRow
        Dim blnItemCategoryAndDetails As Boolean
        Dim blnElementWrite As Boolean = False

        ' Reopens the shared connection if an earlier step left it closed or broken, so the fill
        ' below has a live connection.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        Dim intI As Integer = Nothing
        Dim intJ As Integer = Nothing
        Dim strColName As String = Nothing
        Dim strMemberElementName As String = Nothing
        Dim strMemberPrefix As String = Nothing
        Dim strAxisPrefix As String = Nothing
        Dim strElementName As String = Nothing
        Dim strContextRef As String = Nothing
        Dim strAxisName As String = Nothing
        Dim strMemberName As String = Nothing
        Dim strSubAxisName As String = Nothing
        Dim strPrefix As String = Nothing
        Dim strStyleSpanPRORATA As String = Nothing
        Dim strValue As String
        Dim wb As WebBrowser
        Dim rtftohtml As RTFtoHTML

        ' The table name is bracket-quoted with any "]" doubled, and the other filters are
        ' parameters. The ID ordering keeps facts in the order the rows were entered.
        StrSql = "Select * From [" & Replace(strTableName, "]", "]]") & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        objAdp = New SqlDataAdapter(StrSql, cnTpXBRL)
        objAdp.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        objAdp.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        objAdp.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        objAdp.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' The result goes into a DataSet table literally named "strTableName", not one named after
        ' the variable, and the next line reads it back by that same literal name.
        objAdp.Fill(dsForNotes, "strTableName")
        dtForNotes = dsForNotes.Tables("strTableName")

        strElementName = ""
        strAxisName = "DetailsOfRawMaterialsSparePartsAndComponentsConsumedAxis"
        ' Indexing (0) on the Select result throws if the axis element is missing from dtTaxonomy,
        ' which sends control to ErrHandler before anything is written.
        strAxisPrefix = dtTaxonomy.Select("ElementName='" & strAxisName & "'")(0)("Prefix")
        strMemberName = "SubclassificationOfRawMaterialsSparePartsAndComponentsConsumedAxis"
        intJ = 0

        For intI = 0 To dtForNotes.Rows.Count - 1
            ' The member prefix is reset for each row. The context id built below is composed from
            ' whatever value this variable holds after CreateContextReferenceNew returns.
            strMemberPrefix = ""
            strMemberElementName = IIf(IsDBNull(dtForNotes.Rows(intI)("MemberName")), "", dtForNotes.Rows(intI)("MemberName"))
            strSubAxisName = IIf(IsDBNull(dtForNotes.Rows(intI)("SubclassificationOfRawMaterialsSparePartsAndComponentsConsumedAxis")), "", dtForNotes.Rows(intI)("SubclassificationOfRawMaterialsSparePartsAndComponentsConsumedAxis"))

            ' The sub-axis value, with asterisks removed and trimmed, is passed on as a separate
            ' argument for context creation.
            strStyleSpanPRORATA = strSubAxisName
            strStyleSpanPRORATA = strStyleSpanPRORATA.Replace("*", "").Trim
            If strConitionElement <> "" Then
                ' A null or empty value in the condition column makes the whole row be skipped.
                If IIf(IsDBNull(dtForNotes.Rows(intI)(strConitionElement)), "", dtForNotes.Rows(intI)(strConitionElement)) <> "" Then

                Else
                    Continue For
                End If
            End If

            For intJ = 0 To dtForNotes.Columns.Count - 1
                blnItemCategoryAndDetails = False
                strElementName = ""
                strColName = dtForNotes.Columns(intJ).ColumnName

                strColName = strColName.Replace("*", "").Trim

                ' Strips a period suffix so the column maps to its taxonomy element. The lengths
                ' match the suffixes: "-Opening" and "-Closing" are 8 characters, "-Brought
                ' Forward" is 16 and "-Carried to Balance Sheet" is 25. For example, "X-Opening"
                ' becomes "X". The asterisks removed above must be gone first, or EndsWith would
                ' fail.
                If strColName.EndsWith("-Opening") Then
                    strElementName = strColName.Substring(0, strColName.Length - 8)
                ElseIf strColName.EndsWith("-Closing") Then
                    strElementName = strColName.Substring(0, strColName.Length - 8)
                ElseIf strColName.EndsWith("-Brought Forward") Then
                    strElementName = strColName.Substring(0, strColName.Length - 16)
                ElseIf strColName.EndsWith("-Carried to Balance Sheet") Then
                    strElementName = strColName.Substring(0, strColName.Length - 25)
                Else
                    strElementName = strColName
                End If


                '1. Skip for balance brought forward in first year of filing.


                If strColName.EndsWith("-Opening") And strYearDetail = strFY And Me.chkFirstYearOfFiling.Checked = True Then
                    Continue For
                End If

                ' Columns whose name matches no taxonomy element are passed over, so only element
                ' columns become facts. This includes key columns such as ID or CompanyID unless
                ' they happen to match.
                If dtTaxonomy.Select("ElementName ='" & strElementName & "'").Length = 0 Then Continue For
                strPrefix = dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("Prefix")

                ' Abstract elements carry no value and produce no output.
                If dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("Abstract") = "true" Then
                Else

                    '2. Check for mandatory elements, if found then set flag.

                    If dtMandatory.Select("ElementName='" & strElementName & "'").Length > 0 Then
                        blnItemCategoryAndDetails = True
                    End If

                    '3. Check for numeric element, if value is not zero then set 'blnItemCategoryAndDetails' flag true.

                    If blnItemCategoryAndDetails = False Then
                        ' A non-empty value is written for the listed numeric types only if Val
                        ' gives a non-zero number. For example, "0", "0.00" and non-numeric text
                        ' all give 0 and are dropped. Any other data type is written whenever it
                        ' is non-empty.
                        If IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName)).ToString <> "" Then
                            Select Case dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType")
                                Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "pure"
                                    If Val(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName))) Then blnItemCategoryAndDetails = True
                                Case Else
                                    blnItemCategoryAndDetails = True
                            End Select
                        End If
                    End If

                    Select Case strTableName
                        ' For these five tables the flag is forced on, so every non-abstract
                        ' element column is written, including empty and zero values.
                        Case "NotesAdditionalInformationDetailsOfGoodsPurchasedFY12", "NotesAdditionalInformationDetailsOfManufacturedAndTradedGoodsFY12", "NotesAdditionalInformationDetailsOfWorkInProgressFY12", "NotesAdditionalInformationDetailsOfPurchasesAndSalesOfTradingCompaniesFY12", "NotesAdditionalInformationDetailsOfRawMaterialsSparePartsAndComponentsConsumedFY12"
                            blnItemCategoryAndDetails = True
                    End Select


                    If blnItemCategoryAndDetails Then

                        ' The counter is advanced before use, so the first fact written after a
                        ' counter of 0 gets the id TAG1.
                        lnTAG += 1
                        strContextRef = ""

                        ' Duration facts use "D" plus the last four characters of strYearDetail.
                        ' For example, a year ending in 2012 gives "D2012-" followed by the member
                        ' prefix.
                        If dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("PeriodType") = "duration" Then
                            CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strMemberPrefix, textWriter, strStyleSpanPRORATA, strAxisPrefix, strAxisName, strMemberElementName, strMemberName, strSubAxisName, "", "", "", "", False, "")
                            strContextRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strMemberPrefix
                        ElseIf dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("PeriodType") = "instant" Then
                            ' Opening and brought-forward instants belong to the previous year
                            ' end. The four characters are converted to a number and reduced by
                            ' one, so 2012 becomes "I2011-" followed by the member prefix. All
                            ' other instants use the year itself. If PeriodType is neither value,
                            ' no context is created and the contextRef attribute is omitted below.
                            If strColName.EndsWith("-Opening") Or strColName.EndsWith("-Brought Forward") Then
                                CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, strMemberPrefix, textWriter, strStyleSpanPRORATA, strAxisPrefix, strAxisName, strMemberElementName, strMemberName, strSubAxisName, "", "", "", "", False, "")
                                strContextRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & strMemberPrefix
                            Else
                                CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strMemberPrefix, textWriter, strStyleSpanPRORATA, strAxisPrefix, strAxisName, strMemberElementName, strMemberName, strSubAxisName, "", "", "", "", False, "")
                                strContextRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strMemberPrefix
                            End If
                        End If


                        textWriter.WriteStartElement(strPrefix & ":" & strElementName)
                        ' This flag lets ErrHandler close a half-written element, which keeps the
                        ' writer's nesting balanced after a failure.
                        blnElementWrite = True
                        textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)


                        ' Monetary and share facts use the caller's decimals setting, while the
                        ' other numeric types use fixed precisions. Date, boolean and text facts
                        ' get no decimals attribute.
                        Select Case (dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType"))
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
                        If strContextRef <> "" Then textWriter.WriteAttributeString("contextRef", strContextRef)

                        Select Case (dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType"))
                            Case "xbrli:monetaryItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                ' Null numeric values become 0. The monetary amount is passed with
                                ' the company's rounding level to ConvertToActualAmount before it
                                ' is written.
                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), 0, dtForNotes.Rows(intI)(strColName)))))
                            Case "xbrli:decimalItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), 0, dtForNotes.Rows(intI)(strColName))))
                            Case "num:perShareItemType"
                                textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), 0, dtForNotes.Rows(intI)(strColName))))
                            Case "num:percentItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                ' Percentages are stored as whole numbers and written as
                                ' fractions, so 25 is written as 0.25 with the unit Pure.
                                textWriter.WriteString(Val(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), 0, dtForNotes.Rows(intI)(strColName))) * 0.01)
                            Case "xbrli:pureItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), 0, dtForNotes.Rows(intI)(strColName))) * 0.01)
                            Case "xbrli:sharesItemType"
                                textWriter.WriteAttributeString("unitRef", "Shares")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), 0, dtForNotes.Rows(intI)(strColName))))
                            Case "xbrli:dateItemType"
                                ' An empty date leaves the element empty. Otherwise the text is
                                ' parsed with CDate under the current culture and written as
                                ' yyyy-MM-dd.
                                If IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName)) <> "" Then
                                    textWriter.WriteString(CDate(CStr(dtForNotes.Rows(intI)(strColName))).ToString("yyyy-MM-dd"))
                                End If
                            Case "xbrli:booleanItemType"
                                ' Only TRUE, 1, YES and Y, in any case, map to true. Everything
                                ' else, including an empty value, is written as false.
                                Select Case UCase(CStr(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName))).Trim)
                                    Case "TRUE", "1", "YES", "Y"
                                        strValue = "true"
                                    Case Else
                                        strValue = "false"
                                End Select
                                textWriter.WriteString(strValue)
                            Case "nonnum:textBlockItemType"

                                ' Values beginning with "{\" are loaded as RTF, and anything else
                                ' as plain text, so that rDisclosure.Rtf always holds RTF for the
                                ' conversion below.
                                If IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName)).ToString.StartsWith("{\") Then
                                    rDisclosure.Rtf = IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName))
                                Else
                                    rDisclosure.Text = IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName))
                                End If

                                If rDisclosure.Text.Trim <> "" Then
                                    ' If the primary converter returns blank, the fallback writes
                                    ' RTFtoHTML output to a numbered file under Temp, loads it in
                                    ' a hidden WebBrowser, and pumps messages until loading
                                    ' completes. It then writes the browser's document text. The
                                    ' Temp folder must exist, or the write fails into ErrHandler.
                                    ' lnDisclosure is only advanced on this path, so each fallback
                                    ' uses a new file name.
                                    If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                        rtftohtml = New RTFtoHTML
                                        rtftohtml.rtf = rDisclosure.Rtf
                                        wb = New WebBrowser
                                        File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", rtftohtml.html)
                                        wb.Visible = False
                                        wb.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                        While wb.ReadyState <> WebBrowserReadyState.Complete
                                            Application.DoEvents()
                                        End While
                                        ' XmlTextWriter.WriteString escapes markup characters, so
                                        ' the HTML is written as escaped text content of the fact
                                        ' rather than as child elements.
                                        textWriter.WriteString(wb.DocumentText)
                                        lnDisclosure += 1
                                        wb.Stop()
                                        wb.Dispose()
                                    Else
                                        textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                    End If
                                End If
                            Case Else
                                ' All other types, such as plain strings, are trimmed and passed
                                ' through ReplaceSpecialCharacter.
                                textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtForNotes.Rows(intI)(strColName)), "", dtForNotes.Rows(intI)(strColName))).Trim))
                        End Select
                        textWriter.WriteEndElement()
                        blnElementWrite = False

                        ' Each written fact is logged with its element, tag id, context and source
                        ' table, so later steps can find which id and context each element
                        ' received.
                        drow = dtElementTaging.NewRow
                        drow("ElementName") = strElementName
                        drow("TAGName") = "TAG" & lnTAG.ToString
                        drow("ContextRefence") = strContextRef
                        drow("TableName") = strTableName
                        drow("CompanyID") = intCompanyID
                        dtElementTaging.Rows.Add(drow)
                    End If
                End If
            Next
        Next
ExitHandler:
        Exit Sub
' On any error, the raw description is shown, an open element is closed, and a fuller message
' naming the table follows. The method then exits, so the rest of this table is skipped while the
' caller carries on with the same writer and counter.
ErrHandler:
        MsgBox(Err.Description)
        If blnElementWrite Then textWriter.WriteEndElement()
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume ExitHandler
    End Sub
End Class
