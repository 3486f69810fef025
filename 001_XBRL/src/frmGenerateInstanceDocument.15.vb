' Writes share-holding rows from a per-company database table into an XBRL instance through the
' caller's XmlTextWriter. Each row whose MemberName ends in "Member" and whose TypeOfShare is
' filled becomes an element named after that member. Inside it, one child fact is written for each
' column whose name, once a suffix such as "-Opening" or "-Closing" is removed, is a non-abstract
' element in dtTaxonomy. Each fact takes a running TAG id from the caller's counter and a context
' from CreateContextReferenceCYPY based on the year detail. Its decimals and unit attributes
' depend on its taxonomy data type, and it is also recorded in dtElementTaging. Text-block values
' pass through the shared rDisclosure object and the lnDisclosure file counter.
Imports System.Xml
Imports System.IO
Imports System.IO.Path
Imports System.Math
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports Microsoft.Office.Interop

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lnTAG is passed by reference, so the caller's counter keeps rising across calls and tag ids
    ''' stay unique in the whole document; intRowRef is not read here.
    ''' </summary>
    Private Sub WriteShareHoldingdetails(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0)

        ' Any runtime error in the body jumps to Err_Handler. This includes a member or column
        ' name with no matching taxonomy row, where the index (0) on an empty Select result fails.
        On Error GoTo Err_Handler
        Dim rsUserTemp As New DataSet
        Dim dtUserTemp As New DataTable
        Dim blnFound As Boolean
        Dim daUserTemp As SqlClient.SqlDataAdapter
        Dim rwDisclosureTag As DataRow
        Dim ROWCNT As Integer
        Dim COL As Integer
        Dim strColName As String = ""
        Dim strColNameCore As String = ""
        Dim strContextRef As String = ""
        Dim strPrefix As String = ""
        Dim strValue As String = ""
        Dim blnFound1 As Boolean = False
        Dim blnStartElement As Boolean = False

        Dim strCurrentMemberName As String

        ' Tracks whether a member element is open, so the error handler knows how many end
        ' elements it must write.
        blnStartElement = False


        ' The shared connection is rebuilt from the registered connection string only when it is
        ' closed or broken; an open connection is reused as is.
        If TPXBRL.cnTpXBRL.State = ConnectionState.Closed Or TPXBRL.cnTpXBRL.State = ConnectionState.Broken Then
            TPXBRL.cnTpXBRL = New SqlClient.SqlConnection(TPXBRL.strRegConnectionString)
            TPXBRL.cnTpXBRL.Open()
        End If

        ' The table name is bracketed with any "]" doubled, and the filter values are parameters.
        ' Ordering by ID sets the order in which member elements appear in the output.
        TPXBRL.StrSql = "Select * From [" & Replace(strTableName, "]", "]]") & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        daUserTemp = New SqlClient.SqlDataAdapter(TPXBRL.StrSql, TPXBRL.cnTpXBRL)
        daUserTemp.SelectCommand.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        daUserTemp.SelectCommand.Parameters.AddWithValue("@FY", If(TPXBRL.strFY, ""))
        daUserTemp.SelectCommand.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        daUserTemp.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        daUserTemp.Fill(rsUserTemp, "strTableName")
        ' The DataSet table is always named with the literal text "strTableName", whatever table
        ' was queried.
        dtUserTemp = rsUserTemp.Tables("strTableName")

        For ROWCNT = 0 To dtUserTemp.Rows.Count - 1

            ' Only rows whose MemberName ends in "Member" produce output; other rows are skipped
            ' entirely.
            If dtUserTemp.Rows(ROWCNT)("MemberName").EndsWith("Member") Then


                strCurrentMemberName = dtUserTemp.Rows(ROWCNT)("MemberName")
                ' Asterisks are stripped so the name matches the taxonomy's ElementName exactly.
                strCurrentMemberName = strCurrentMemberName.Replace("*", "").Trim


                ' A member row with an empty or null TypeOfShare is skipped, so no empty member
                ' element is written.
                If IIf(IsDBNull(dtUserTemp.Rows(ROWCNT)("TypeOfShare")), "", dtUserTemp.Rows(ROWCNT)("TypeOfShare")) <> "" Then

                    ' The member element's prefix is taken from the first taxonomy row with that
                    ' element name.
                    textWriter.WriteStartElement(dtTaxonomy.Select("ElementName='" & strCurrentMemberName & "'")(0)("Prefix") + ":" + strCurrentMemberName)
                    blnStartElement = True
                    For COL = 0 To dtUserTemp.Columns.Count - 1

                        blnFound1 = False

                        strValue = ""


                        strColName = dtUserTemp.Columns.Item(COL).ColumnName
                        strColName = strColName.Replace("*", "").Trim

                        ' The suffix lengths match the literal text: "-Opening" and "-Closing" are
                        ' 8 characters, "-Brought Forward" is 16, and "-Carried to Balance Sheet"
                        ' is 25. For example, "ShareCapital-Opening" becomes the core name
                        ' "ShareCapital".
                        If strColName.EndsWith("-Opening") Then
                            strColNameCore = strColName.Substring(0, strColName.Length - 8)
                        ElseIf strColName.EndsWith("-Closing") Then
                            strColNameCore = strColName.Substring(0, strColName.Length - 8)
                        ElseIf strColName.EndsWith("-Brought Forward") Then
                            strColNameCore = strColName.Substring(0, strColName.Length - 16)
                        ElseIf strColName.EndsWith("-Carried to Balance Sheet") Then
                            strColNameCore = strColName.Substring(0, strColName.Length - 25)
                        Else
                            strColNameCore = strColName
                        End If


                        ' For a first-year filing, opening columns of the current year are left
                        ' out. Only the suffixed column is skipped; the closing column of the same
                        ' element is still written.
                        If strColName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked Then
                            Continue For
                        End If

                        ' Columns such as ID or CompanyID that have no taxonomy element are
                        ' skipped here.
                        If dtTaxonomy.Select("ElementName ='" & strColNameCore & "'").Length = 0 Then
                            Continue For
                        End If


                        If IsDBNull(dtTaxonomy.Select("ElementName='" & strColNameCore & "'")) = False Then

                            strPrefix = dtTaxonomy.Select("ElementName='" & strColNameCore & "'")(0)("Prefix")
                            'Write these values to corresponding element if they are not abstract
                            If dtTaxonomy.Select("ElementName='" & strColNameCore & "'")(0)("Abstract") <> "true" Then
                                If dtMandatory.Select("ElementName='" & strColNameCore & "'").Length > 0 Then blnFound1 = True
                                ' Each non-abstract fact consumes one tag number. If lnTAG is 41
                                ' on entry, this fact is given id TAG42.
                                lnTAG = lnTAG + 1
                                strContextRef = ""
                                ' The context id comes from the last four characters of
                                ' strYearDetail. For a value ending in 2023, a duration fact gets
                                ' "D2023" and a closing instant gets "I2023".
                                If dtTaxonomy.Select("ElementName='" & strColNameCore & "'")(0)("PeriodType") = "duration" Then
                                    Call CreateContextReferenceCYPY("D", Microsoft.VisualBasic.Right$(strYearDetail, 4), textWriter)
                                    strContextRef = "D" & Microsoft.VisualBasic.Right$(strYearDetail, 4)
                                ElseIf dtTaxonomy.Select("ElementName='" & strColNameCore & "'")(0)("PeriodType") = "instant" Then
                                    ' Opening and brought-forward balances belong to the end of
                                    ' the prior year. A year detail ending in 2023 therefore gives
                                    ' the instant context "I2022".
                                    If strColName.EndsWith("-Opening") Or strColName.EndsWith("-Brought Forward") Then
                                        Call CreateContextReferenceCYPY("I", Val(Microsoft.VisualBasic.Right$(strYearDetail, 4) - 1).ToString, textWriter)
                                        strContextRef = "I" & Val(Microsoft.VisualBasic.Right$(strYearDetail, 4) - 1).ToString
                                    Else
                                        Call CreateContextReferenceCYPY("I", Microsoft.VisualBasic.Right$(strYearDetail, 4), textWriter)
                                        strContextRef = "I" & Microsoft.VisualBasic.Right$(strYearDetail, 4)
                                    End If
                                End If
                                ' blnFound marks the fact element as open, so that an error while
                                ' writing its value still closes it.
                                textWriter.WriteStartElement(strPrefix + ":" + strColNameCore)
                                blnFound = True
                                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                ' Monetary and shares facts use the caller's strDecimals, percents
                                ' use 4, decimal and pure items use 2, and per-share items use
                                ' INF. Any other data type gets no decimals attribute.
                                Select Case dtTaxonomy.Select("ElementName='" & strColNameCore & "'")(0)("DataType")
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

                                ' A contextRef attribute is written only when PeriodType is
                                ' "duration" or "instant"; for any other period type the fact has
                                ' none.
                                If strContextRef <> "" Then
                                    textWriter.WriteAttributeString("contextRef", strContextRef)
                                End If
                                Select Case dtTaxonomy.Select("ElementName='" & strColNameCore & "'")(0)("DataType")
                                    Case "xbrli:monetaryItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        ' Monetary values are scaled by ConvertToActualAmount
                                        ' using the company's level of rounding. A null cell
                                        ' counts as 0.
                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), 0, dtUserTemp.Rows(ROWCNT).Item(strColName)))))
                                    Case "xbrli:decimalItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), 0, dtUserTemp.Rows(ROWCNT).Item(strColName))))
                                    Case "num:perShareItemType"
                                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), 0, dtUserTemp.Rows(ROWCNT).Item(strColName))))
                                    Case "num:percentItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        ' Percentages are stored as whole numbers and written as
                                        ' fractions, so a stored 12.5 is written as 0.125.
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), 0, dtUserTemp.Rows(ROWCNT).Item(strColName))) * 0.01)
                                    Case "xbrli:pureItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), 0, dtUserTemp.Rows(ROWCNT).Item(strColName))) * 0.01)
                                    Case "xbrli:sharesItemType"
                                        textWriter.WriteAttributeString("unitRef", "Shares")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), 0, dtUserTemp.Rows(ROWCNT).Item(strColName))))
                                    Case "xbrli:dateItemType"
                                        ' An empty or null date leaves the fact element with no
                                        ' content; otherwise the value is parsed and written as
                                        ' yyyy-MM-dd.
                                        If IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), "", dtUserTemp.Rows(ROWCNT).Item(strColName)) <> "" Then
                                            textWriter.WriteString(CDate(CStr(dtUserTemp.Rows(ROWCNT).Item(strColName))).ToString("yyyy-MM-dd"))
                                        End If
                                    Case "xbrli:booleanItemType"

                                        ' Matching is case-insensitive after trimming, so "Yes",
                                        ' "y" or "1" give true. Anything else, including null or
                                        ' empty, gives false.
                                        Select Case UCase(CStr(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), "", dtUserTemp.Rows(ROWCNT).Item(strColName))).Trim)
                                            Case "TRUE", "1", "YES", "Y"
                                                strValue = "true"
                                            Case Else
                                                strValue = "false"
                                        End Select
                                        textWriter.WriteString(strValue)
                                    Case "nonnum:textBlockItemType"
                                        Dim rtfRichEdit As New System.Windows.Forms.WebBrowser

                                        ' A value beginning with "{\" is loaded into rDisclosure
                                        ' as RTF; any other value is loaded as plain text. In both
                                        ' cases rDisclosure.Rtf then holds RTF for conversion.
                                        If IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), "", dtUserTemp.Rows(ROWCNT).Item(strColName)).ToString.StartsWith("{\") Then
                                            rDisclosure.Rtf = IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), "", dtUserTemp.Rows(ROWCNT).Item(strColName))
                                        Else
                                            rDisclosure.Text = IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), "", dtUserTemp.Rows(ROWCNT).Item(strColName))
                                        End If

                                        ' A blank text block leaves the fact element empty.
                                        If rDisclosure.Text.Trim <> "" Then
                                            ' When ConvertToHTMLFile returns nothing, the
                                            ' RTFtoHTML converter is used instead. Its HTML is
                                            ' saved under Temp beside the application and read
                                            ' back through a hidden WebBrowser.
                                            If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                Dim RtfToHTMLConverter As New XBRL.RTFtoHTML
                                                RtfToHTMLConverter.rtf = rDisclosure.Rtf
                                                ' The lnDisclosure counter is part of the file name,
                                                ' so each fallback conversion writes to its own
                                                ' file.
                                                File.WriteAllText(Application.StartupPath + "\Temp\TPDisclosureCY" + lnDisclosure.ToString + ".htm", RtfToHTMLConverter.html)

                                                rtfRichEdit.Visible = False


                                                rtfRichEdit.Navigate(Application.StartupPath + "\Temp\TPDisclosureCY" + lnDisclosure.ToString + ".htm")

                                                ' Navigation is asynchronous, so the UI message loop
                                                ' is pumped until the page has finished loading.
                                                ' Only then is DocumentText read and written.
                                                While rtfRichEdit.ReadyState <> WebBrowserReadyState.Complete
                                                    Application.DoEvents()
                                                End While

                                                textWriter.WriteString(rtfRichEdit.DocumentText)
                                                lnDisclosure = lnDisclosure + 1

                                                rtfRichEdit.Stop()
                                                rtfRichEdit.Dispose()
                                            Else
                                                ' When the primary converter does produce HTML, it
                                                ' is passed through CleanHtml before being written.
                                                textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                            End If
                                        End If
                                        rtfRichEdit.Dispose()
                                    Case Else
                                        ' Every other data type is written as trimmed text after
                                        ' ReplaceSpecialCharacter, with null written as an empty
                                        ' string.
                                        textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtUserTemp.Rows(ROWCNT).Item(strColName)), "", dtUserTemp.Rows(ROWCNT).Item(strColName))).Trim))
                                End Select

                                ' The fact is closed and blnFound is cleared, so the error handler
                                ' will not close this element a second time.
                                textWriter.WriteEndElement()
                                blnFound = False
                                ' Each fact is logged with its full column name, including any
                                ' suffix, its tag id, context, table and company. Opening and
                                ' closing columns of the same element can therefore be told apart.
                                rwDisclosureTag = dtElementTaging.NewRow
                                rwDisclosureTag.Item("ElementName") = strColName
                                rwDisclosureTag.Item("TAGName") = "TAG" & lnTAG.ToString
                                rwDisclosureTag.Item("ContextRefence") = strContextRef
                                rwDisclosureTag.Item("TableName") = strTableName
                                rwDisclosureTag.Item("CompanyID") = intCompanyID
                                dtElementTaging.Rows.Add(rwDisclosureTag)
                            End If
                        End If
                    Next
                    ' The member element closes only after every column of its row has been
                    ' processed.
                    textWriter.WriteEndElement()
                    blnStartElement = False
                End If

            End If

        Next

Exit_Handler:
        Exit Sub

' On any error, the fact and member elements opened here are closed, a message names the table, and the remaining
' rows are skipped.
Err_Handler:
        'Write End elements 

        If blnFound Then textWriter.WriteEndElement()
        ' The fact element is closed first and the member element second, matching the order in
        ' which they were opened.
        If blnStartElement Then textWriter.WriteEndElement()

        ' The message names the table and gives the error text; rows after the failing one are not
        ' written.
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume Exit_Handler

    End Sub
End Class
