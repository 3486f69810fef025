' Writes the facts of one intangible-asset schedule table into an XBRL instance document through
' an XmlTextWriter. Rows are read for the current company, report type, financial year and year
' detail. Each column whose cleaned name matches a non-abstract taxonomy element becomes a fact
' element under a context id built around CreateContextReferenceNew. The tag counter lnTAG and the
' form-level dtElementTaging table carry state across calls, so a fact already recorded for the
' same element and context is not written again. A runtime error ends the whole table after
' closing any element left open.
Imports System.Xml
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lnTAG is ByRef, so the caller sees the advanced count after the table is written.
    ''' strConitionElement, when not empty, names a column that must be non-empty for a row to be
    ''' written.
    ''' </summary>
    Private Sub WriteScheduleDetailsIntangibleAssetAddinfo(ByVal strTableName As String, _
                                                                   ByRef textWriter As XmlTextWriter, _
                                                                    ByRef lnTAG As Long, _
                                                                    ByVal strDecimals As String, _
                                                                    ByVal strStartElement As String, _
                                                                    ByVal strYearDetail As String, _
                                                                    Optional ByVal intRowRef As Integer = 0, _
                                                                    Optional ByVal strConitionElement As String = "")
        ' Any failure jumps to ErrHandler, which ends the method instead of skipping just the bad
        ' column. This includes a taxonomy Select that finds no row and is then indexed with (0).
        On Error GoTo ErrHandler
        Dim isTagOpen As Boolean, RowNumber As Integer, colCount As Integer, colName As String
        Dim ContextRefence As String, strPrefix As String
        Dim strElementPrefix As String
        Dim strSubChildElementName As String

        Dim blnTagElement As Boolean
        Dim dsTable As New DataSet
        Dim dtTable As New DataTable
        Dim DaRs As SqlDataAdapter
        Dim dRow As DataRow
        Dim strGroupName As String
        Dim strClassOfIntangibleAsset As String
        Dim strSubClass As String
        Dim strMemberName As String
        Dim strTagMemberName As String
        Dim strColumn As String
        Dim strTagName As String
        Dim strDimensionPath As String
        Dim strBooleanValue As String
        Dim rtHTML As RTFtoHTML
        Dim wbDisclosure As WebBrowser = Nothing

        ' The shared connection is recreated from the stored connection string only when it is
        ' Closed or Broken; any other state is reused as it is.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If


        ' The table name is bracket-quoted with any ] doubled, while FY and YearDetail go in as
        ' parameters. Nothing for either becomes an empty string. Order by ID keeps the facts in
        ' the table's row order.
        StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & TPXBRL.intCompanyID.ToString & _
                     " And FY = @FY And ReportType = " & TPXBRL.intNatureOfReport.ToString & " And YearDetail = @YearDetail Order by ID"
        DaRs = New SqlDataAdapter(StrSql, cnTpXBRL)
        DaRs.SelectCommand.Parameters.AddWithValue("@FY", If(TPXBRL.strFY, ""))
        DaRs.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' The DataTable is named with the literal text shown and is read back by that same name on
        ' the next line.
        DaRs.Fill(dsTable, "strTableName")
        dtTable = dsTable.Tables("strTableName")
        strSubChildElementName = ""
        strGroupName = "ClassesOfIntangibleAssetsAxis"
        ' This is the prefix of the axis element, looked up once and reused for every context of
        ' this table.
        strPrefix = TPXBRL.dtTaxonomy.Select("ElementName='" & strGroupName & "'")(0)("Prefix")
        strClassOfIntangibleAsset = "SubClassesOfIntangibleAssetsAxis"

        For RowNumber = 0 To dtTable.Rows.Count - 1
            ContextRefence = ""
            ' This column picks which CreateContextReferenceNew argument layout is used below. A
            ' value equal to "CompanyTotalIntangibleAssetsMember" gets the shorter layout without
            ' strGroupName and strTagName.
            strColumn = IIf(IsDBNull(dtTable.Rows(RowNumber)("CompanyTotalIntangibleAssetsMember")), "", dtTable.Rows(RowNumber)("CompanyTotalIntangibleAssetsMember"))
            strTagName = IIf(IsDBNull(dtTable.Rows(RowNumber)("SubMember")), "", dtTable.Rows(RowNumber)("SubMember"))
            strTagMemberName = IIf(IsDBNull(dtTable.Rows(RowNumber)("MemberName")), "", dtTable.Rows(RowNumber)("MemberName"))
            strMemberName = strTagMemberName

            ' Asterisks are removed only from the copy used as the member name; strTagMemberName
            ' keeps the raw value for the context calls.
            strMemberName = strMemberName.Replace("*", "").Trim

            ' For example, if strConitionElement names a column that is DBNull or empty in this
            ' row, the whole row is skipped.
            If strConitionElement <> "" Then
                If IIf(IsDBNull(dtTable.Rows(RowNumber)(strConitionElement)), "", dtTable.Rows(RowNumber)(strConitionElement)) <> "" Then
                Else
                    GoTo NextRowNumber
                End If
            End If

            For colCount = 0 To dtTable.Columns.Count - 1
                blnTagElement = False
                strSubChildElementName = ""

                colName = dtTable.Columns(colCount).ColumnName
                colName = colName.Replace("*", "").Trim

                ' Each length removes exactly its suffix: "-Opening" and "-Closing" are 8
                ' characters, "-Brought Forward" is 16 and "-Carried to Balance Sheet" is 25. So
                ' "Goodwill-Opening" yields "Goodwill". Both columns of a pair map to the same
                ' element and differ only in the period of their context.
                If colName.EndsWith("-Opening") Then
                    strSubChildElementName = colName.Substring(0, colName.Length - 8)
                ElseIf colName.EndsWith("-Closing") Then
                    strSubChildElementName = colName.Substring(0, colName.Length - 8)
                ElseIf colName.EndsWith("-Brought Forward") Then
                    strSubChildElementName = colName.Substring(0, colName.Length - 16)
                ElseIf colName.EndsWith("-Carried to Balance Sheet") Then
                    strSubChildElementName = colName.Substring(0, colName.Length - 25)
                Else
                    strSubChildElementName = colName
                End If

                ' When the first-year-of-filing box is checked, opening columns are skipped for
                ' the current financial year only. Other year details still write them.
                If colName.EndsWith("-Opening") And strYearDetail = TPXBRL.strFY And chkFirstYearOfFiling.Checked = True Then
                    GoTo NextcolCount
                End If

                ' Columns with no taxonomy entry are ignored, and abstract elements below are
                ' ignored too.
                If TPXBRL.dtTaxonomy.Select("ElementName ='" & strSubChildElementName & "'").Length = 0 Then
                    GoTo NextcolCount
                Else
                    strElementPrefix = TPXBRL.dtTaxonomy.Select("ElementName='" & strSubChildElementName & "'")(0)("Prefix")
                End If

                If TPXBRL.dtTaxonomy.Select("ElementName='" & strSubChildElementName & "'")(0)("Abstract") = "true" Then
                    GoTo NextcolCount
                End If

                ' Elements listed in dtMandatory are tagged even when their value is empty or
                ' zero.
                If TPXBRL.dtMandatory.Select("ElementName='" & strSubChildElementName & "'").Length > 0 Then
                    blnTagElement = True
                End If

                ' Otherwise a fact is written only for a non-empty value, and for the listed
                ' numeric types only when Val gives a non-zero number. For example, "0" or "abc"
                ' in a monetary column writes nothing, while any non-empty text for a text type is
                ' written.
                If blnTagElement = False Then
                    If IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName)).ToString <> "" Then
                        Select Case TPXBRL.dtTaxonomy.Select("ElementName='" & strSubChildElementName & "'")(0)("DataType")
                            Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "pure"
                                If Val(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName))) <> 0 Then
                                    blnTagElement = True
                                End If
                            Case Else
                                blnTagElement = True
                        End Select
                    End If
                End If

                ' For this member these two elements are tagged even when blank, as long as the
                ' taxonomy checks above passed.
                If strMemberName = "OtherIntangibleAssetsOthersMember" Then
                    If strSubChildElementName = "ModeOfValuation" Or strSubChildElementName = "UsefulLivesOrAmortizationRatesIntangibleAssets" Then
                        blnTagElement = True
                    End If
                End If

                If blnTagElement = True Then
                    strDimensionPath = ""
                    ' The context id is the period letter, the last four characters of the year
                    ' detail, a hyphen, then ContextRefence as it stands after the call. For a
                    ' year detail ending in 2024, a duration element gets "D2024-…" and a closing
                    ' instant gets "I2024-…".
                    If TPXBRL.dtTaxonomy.Select("ElementName='" & strSubChildElementName & "'")(0)("PeriodType") = "duration" Then
                        If strColumn = "CompanyTotalIntangibleAssetsMember" Then
                            CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, ContextRefence, textWriter, strMemberName, strPrefix, strClassOfIntangibleAsset, strTagMemberName, "", "", "", "", "", "", False, "Intangible")

                            strDimensionPath = "D" & Strings.Right(strYearDetail, 4) & "-" & ContextRefence
                        Else
                            CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, ContextRefence, textWriter, strMemberName, strPrefix, strGroupName, strTagName, strClassOfIntangibleAsset, strTagMemberName, "", "", "", "", False, "Intangible")
                            strDimensionPath = "D" & Strings.Right(strYearDetail, 4) & "-" & ContextRefence
                        End If
                    ElseIf TPXBRL.dtTaxonomy.Select("ElementName='" & strSubChildElementName & "'")(0)("PeriodType") = "instant" Then

                        ' Opening and brought-forward balances use an instant one year earlier.
                        ' The string "2024" minus 1 converts to 2023, giving "I2023-…".
                        If colName.EndsWith("-Opening") Or colName.EndsWith("-Brought Forward") Then
                            If strColumn = "CompanyTotalIntangibleAssetsMember" Then
                                CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, ContextRefence, textWriter, strMemberName, strPrefix, strClassOfIntangibleAsset, strTagMemberName, "", "", "", "", "", "", False, "Intangible")
                                strDimensionPath = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & ContextRefence
                            Else
                                CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, ContextRefence, textWriter, strMemberName, strPrefix, strGroupName, strTagName, strClassOfIntangibleAsset, strTagMemberName, "", "", "", "", False, "Intangible")
                                strDimensionPath = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & ContextRefence
                            End If
                        Else
                            If strColumn = "CompanyTotalIntangibleAssetsMember" Then
                                CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, ContextRefence, textWriter, strMemberName, strPrefix, strClassOfIntangibleAsset, strTagMemberName, "", "", "", "", "", "", False, "Intangible")
                                strDimensionPath = "I" & Strings.Right(strYearDetail, 4) & "-" & ContextRefence
                            Else
                                CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, ContextRefence, textWriter, strMemberName, strPrefix, strGroupName, strTagName, strClassOfIntangibleAsset, strTagMemberName, "", "", "", "", False, "Intangible")
                                strDimensionPath = "I" & Strings.Right(strYearDetail, 4) & "-" & ContextRefence
                            End If
                        End If

                    End If
                    ' dtElementTaging holds every fact already written. A match on element and
                    ' context means the same fact exists from an earlier row or table, so nothing
                    ' is written. The path stored must be the same string written as contextRef
                    ' for this match to work.
                    Select Case dtElementTaging.Select("ElementName ='" & strSubChildElementName & "' And ContextRefence ='" & strDimensionPath & "'").Length
                        Case Is <= 0

                            'create start Tag if tag not created
                            lnTAG += 1
                            textWriter.WriteStartElement(strElementPrefix & ":" & strSubChildElementName)
                            ' isTagOpen lets ErrHandler close this element if writing its content
                            ' fails, which keeps the XML nesting balanced.
                            isTagOpen = True
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)

                            'create start Tag if tag not created
                            'Add Context refence
                            Select Case TPXBRL.dtTaxonomy.Select("ElementName='" & strSubChildElementName & "'")(0)("DataType")
                                ' Only numeric types get a decimals attribute. Monetary and share
                                ' amounts use the caller's precision; percentages get 4, decimal
                                ' and pure get 2, and per-share gets INF.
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
                            ' The path is empty only when PeriodType is neither duration nor
                            ' instant; the element then has no contextRef.
                            If strDimensionPath <> "" Then
                                textWriter.WriteAttributeString("contextRef", strDimensionPath)
                            End If

                            'Add Context refence
                            ' Add the element value
                            Select Case TPXBRL.dtTaxonomy.Select("ElementName='" & strSubChildElementName & "'")(0)("DataType")
                                Case "xbrli:monetaryItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")

                                    ' Monetary values go through ConvertToActualAmount with the
                                    ' company's rounding setting before being written; DBNull
                                    ' becomes 0 first.
                                    textWriter.WriteString(ConvertToActualAmount(TPXBRL.strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), 0, dtTable.Rows(RowNumber)(colName)))))
                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), 0, dtTable.Rows(RowNumber)(colName))))
                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), 0, dtTable.Rows(RowNumber)(colName))))
                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    ' Percentages stored as whole numbers are written as ratios,
                                    ' so 12.5 becomes 0.125.
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), 0, dtTable.Rows(RowNumber)(colName))) * 0.01)
                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), 0, dtTable.Rows(RowNumber)(colName))) * 0.01)
                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), 0, dtTable.Rows(RowNumber)(colName))))
                                Case "xbrli:dateItemType"
                                    ' An empty date leaves the element with no content. Otherwise
                                    ' the stored text is parsed with CDate and written as
                                    ' yyyy-MM-dd.
                                    If IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName)) <> "" Then
                                        textWriter.WriteString(CDate(CStr(dtTable.Rows(RowNumber)(colName))).ToString("yyyy-MM-dd"))
                                    End If
                                Case "xbrli:booleanItemType"
                                    ' The comparison is case-insensitive after trimming. Anything
                                    ' other than the four listed values, including blank, is
                                    ' written as false.
                                    Select Case UCase(CStr(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName))).Trim)
                                        Case "TRUE", "1", "YES", "Y"
                                            strBooleanValue = "true"
                                        Case Else
                                            strBooleanValue = "false"
                                    End Select
                                    textWriter.WriteString(strBooleanValue)
                                Case "nonnum:textBlockItemType"
                                    ' Text starting with "{\" is loaded as RTF and anything else
                                    ' as plain text, so both reach the same Rtf-based conversion.
                                    If IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName)).ToString.StartsWith("{\") Then
                                        rDisclosure.Rtf = IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName))
                                    Else
                                        rDisclosure.Text = IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName))
                                    End If

                                    If rDisclosure.Text.Trim <> "" Then
                                        ' If ConvertToHTML returns nothing, the RTF is converted
                                        ' by RTFtoHTML instead. The result is saved to a numbered
                                        ' file under Temp and loaded in a hidden WebBrowser, whose
                                        ' DocumentText is written as the fact value.
                                        If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                            rtHTML = New RTFtoHTML
                                            rtHTML.rtf = rDisclosure.Rtf
                                            System.IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", rtHTML.html)

                                            wbDisclosure = New WebBrowser
                                            wbDisclosure.Visible = False
                                            wbDisclosure.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")

                                            ' Pumping messages lets the browser load the file. The
                                            ' loop runs until ReadyState reports Complete.
                                            While wbDisclosure.ReadyState <> WebBrowserReadyState.Complete
                                                Application.DoEvents()
                                            End While

                                            textWriter.WriteString(wbDisclosure.DocumentText)
                                            ' lnDisclosure advances only on this path, so each
                                            ' temporary file gets a new name.
                                            lnDisclosure += 1

                                            wbDisclosure.Stop()
                                            wbDisclosure.Dispose()
                                            wbDisclosure = Nothing
                                        Else
                                            textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                        End If
                                    End If

                                Case Else
                                    ' Any other type is written as trimmed text after passing
                                    ' through ReplaceSpecialCharacter.
                                    textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(RowNumber)(colName)), "", dtTable.Rows(RowNumber)(colName))).Trim))
                            End Select
                            textWriter.WriteEndElement()
                            isTagOpen = False

                            'Add entry into table 
                            dRow = dtElementTaging.NewRow()
                            dRow("ElementName") = strSubChildElementName
                            dRow("TAGName") = "TAG" & lnTAG.ToString
                            dRow("ContextRefence") = strDimensionPath
                            dRow("TableName") = strTableName
                            dRow("CompanyID") = TPXBRL.intCompanyID
                            dtElementTaging.Rows.Add(dRow)
                    End Select
                End If
NextcolCount:
            Next
NextRowNumber:
        Next
LoopUp:
        Exit Sub
' The handler shows the error, disposes a browser left from a text block and closes any open
' element. It then resumes at LoopUp, which exits, so the remaining rows and columns of this table
' are not written.
ErrHandler:
        MsgBox(Err.Description)
        If Not wbDisclosure Is Nothing Then
            wbDisclosure.Dispose()
            wbDisclosure = Nothing
        End If
        If isTagOpen Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, vbInformation)
        Resume LoopUp

    End Sub
End Class
