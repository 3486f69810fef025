' Writes the facts of the producing-properties schedule into an XBRL instance document through a
' caller-supplied XmlTextWriter. The method reads one company's rows for a given financial year,
' report type and year detail from a SQL table. For each member row with a non-zero opening or
' closing amount, it walks every column, maps the column to a taxonomy element, gets a context
' from CreateContextReferenceNew and writes one tagged fact. Form-level tables drive and record
' the work: dtTaxonomy supplies prefix, period type, abstract flag and data type, dtMandatory is
' consulted, and dtElementTaging logs each fact written. lnTAG is passed ByRef, so tag ids keep
' counting across successive calls.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form


#Region "OLD Scehdule TP Code Writting"

#Region "Write Sch Details Producing Properties"


    ''' <summary>
    ''' strTableName is both the source table and the value stored with each logged tag. strDecimals
    ''' feeds the decimals attribute of monetary and shares facts. The last four characters of
    ''' strYearDetail give the context year.
    ''' </summary>
    Private Sub WriteScheduleDetailsOfProducingProperties(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        ' On any runtime error control jumps to Err_Handler, which abandons the remaining rows of
        ' this table and returns normally to the caller.
        On Error GoTo Err_Handler
        Dim CreateElement As Boolean
        Dim IsMandatory As Boolean
        Dim da As System.Data.SqlClient.SqlDataAdapter
        Dim dr As DataRow
        Dim ds As New DataSet
        Dim dt As New DataTable
        ' Only a Closed or Broken shared connection is replaced and reopened from
        ' strRegConnectionString; any other state is used as it is.
        If TPXBRL.cnTpXBRL.State = ConnectionState.Closed Or TPXBRL.cnTpXBRL.State = ConnectionState.Broken Then
            TPXBRL.cnTpXBRL = New SqlConnection(strRegConnectionString)
            TPXBRL.cnTpXBRL.Open()
        End If
        Dim intRowCounter As Integer
        Dim intCAYAXStartLoop As Integer
        Dim strBaseElementName As String
        Dim strElementPrefix As String
        Dim strContextYAX As String
        Dim strElementName As String
        Dim strFoundMemberName As String
        Dim strMemberName As String
        Dim strYAXElementName As String
        Dim strYAXPrefix As String
        Dim strBooleanStatus As String
        Dim wbTemp As System.Windows.Forms.WebBrowser
        Dim rtfHTML As RTFtoHTML
        ' The table name is bracket-quoted with any "]" doubled, so it cannot close the identifier
        ' early, while the filter values go in as parameters. Ordering by ID makes facts come out
        ' in row-entry order.
        TPXBRL.StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        da = New SqlClient.SqlDataAdapter(TPXBRL.StrSql, TPXBRL.cnTpXBRL)
        da.SelectCommand.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        da.SelectCommand.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        da.SelectCommand.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        da.SelectCommand.Parameters.AddWithValue("@YearDetail", strYearDetail)
        ' The DataSet table is named with the literal text "strTableName", not the variable's
        ' value, and the next line reads it back under that same literal.
        da.Fill(ds, "strTableName")
        dt = ds.Tables(("strTableName"))
        strYAXElementName = ""
        strBaseElementName = "DetailsOfProducingPropertiesAxis"
        ' If the taxonomy has no DetailsOfProducingPropertiesAxis row, indexing (0) raises an
        ' error and the whole table is skipped via the error handler.
        strElementPrefix = dtTaxonomy.Select("ElementName='DetailsOfProducingPropertiesAxis'")(0).Item("Prefix")
        strFoundMemberName = ""
        For intRowCounter = 0 To dt.Rows.Count - 1
            strFoundMemberName = ""
            ' Only rows whose MemberName ends in "Member" are tagged. The test runs before "*" is
            ' stripped, so a name such as "XMember*" is skipped.
            If dt.Rows(intRowCounter)("MemberName").EndsWith("Member") Then
                strMemberName = dt.Rows(intRowCounter)("MemberName")
                strMemberName = strMemberName.Replace("*", "").Trim()

                If Not strConitionElement = "" Then
                    If Not IIf(IsDBNull(dt.Rows(intRowCounter).Item(strConitionElement)), "", dt.Rows(intRowCounter).Item(strConitionElement)) = "" Then
                    End If
                End If
                ' A row is written only if its opening or closing amount is non-zero. Null counts
                ' as 0, and so does text that Val cannot read, so Opening 0 with Closing 150 is
                ' written, while 0 and 0 is not.
                If Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item("ProducingProperties-Opening")), 0, dt.Rows(intRowCounter).Item("ProducingProperties-Opening"))) = 0 And Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item("ProducingProperties-Closing")), 0, dt.Rows(intRowCounter).Item("ProducingProperties-Closing"))) = 0 Then

                Else
                    ' Every column of the row is tried, including key columns such as ID and
                    ' MemberName. A column yields a fact only if its derived name is a
                    ' non-abstract taxonomy element.
                    For intCAYAXStartLoop = 0 To dt.Columns.Count - 1
                        IsMandatory = False

                        strYAXElementName = ""

                        strElementName = dt.Columns(intCAYAXStartLoop).ColumnName
                        strElementName = strElementName.Replace("*", "").Trim()
                        ' Closing balances are not reported for the previous-year pass.
                        If strElementName.EndsWith("-Closing") And strYearDetail = strPreviousYear Then
                            Continue For
                        End If

                        ' The stripped lengths are 8 for "-Opening" and "-Closing", 16 for
                        ' "-Brought Forward" and 25 for "-Carried to Balance Sheet". For example,
                        ' "ProducingProperties-Opening" becomes "ProducingProperties", so opening
                        ' and closing columns share one element and differ only by context.
                        If strElementName.EndsWith("-Opening") Then
                            strYAXElementName = strElementName.Substring(0, strElementName.Length - 8)
                        ElseIf strElementName.EndsWith("-Closing") Then
                            strYAXElementName = strElementName.Substring(0, strElementName.Length - 8)
                        ElseIf strElementName.EndsWith("-Brought Forward") Then
                            strYAXElementName = strElementName.Substring(0, strElementName.Length - 16)
                        ElseIf strElementName.EndsWith("-Carried to Balance Sheet") Then
                            strYAXElementName = strElementName.Substring(0, strElementName.Length - 25)
                        Else
                            strYAXElementName = strElementName
                        End If
                        ' In a first-year filing the current year's opening column is skipped.
                        If strElementName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                            Continue For
                        End If

                        If Not dtTaxonomy.Select("ElementName ='" & strYAXElementName & "'").Length = 0 Then
                            strYAXPrefix = dtTaxonomy.Select("ElementName='" & strYAXElementName & "'")(0).Item("Prefix")

                            ' Abstract is compared with the string "true"; abstract elements
                            ' produce no fact.
                            If Not dtTaxonomy.Select("ElementName='" & strYAXElementName & "'")(0).Item("Abstract") = "true" Then
                                If dtMandatory.Select("ElementName='" & strYAXElementName & "'").Length > 0 Then IsMandatory = True
                                ' The counter is increased before use, so with lnTAG at 0 the
                                ' first fact gets the id TAG1.
                                lnTAG = lnTAG + 1
                                strContextYAX = ""

                                ' The context id is rebuilt here from the same pieces passed to
                                ' CreateContextReferenceNew. For a year detail ending "2013", a
                                ' duration fact gets "D2013-" plus strFoundMemberName.
                                If dtTaxonomy.Select("ElementName='" & strYAXElementName & "'")(0).Item("PeriodType") = "duration" Then
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strFoundMemberName, textWriter, strMemberName, strElementPrefix, strBaseElementName, strMemberName, "", "", "", "", "", "", False, "")
                                    strContextYAX = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strFoundMemberName
                                ElseIf dtTaxonomy.Select("ElementName='" & strYAXElementName & "'")(0).Item("PeriodType") = "instant" Then
                                    If strElementName.EndsWith("-Opening") Or (strElementName.EndsWith("-Brought Forward")) Then
                                        ' Right returns text, and subtracting 1 converts it to a
                                        ' number. So opening and brought-forward instants for
                                        ' "2013" use year 2012 ("I2012-..."), and every other
                                        ' instant uses "I2013-...".
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString(), strTableName, strFoundMemberName, textWriter, strMemberName, strElementPrefix, strBaseElementName, strMemberName, "", "", "", "", "", "", False, "")
                                        strContextYAX = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString() & "-" & strFoundMemberName
                                    Else
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strFoundMemberName, textWriter, strMemberName, strElementPrefix, strBaseElementName, strMemberName, "", "", "", "", "", "", False, "")
                                        strContextYAX = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strFoundMemberName
                                    End If
                                End If

                                textWriter.WriteStartElement(strYAXPrefix & ":" & strYAXElementName)
                                ' CreateElement stays True while the start tag is open, so the
                                ' error handler knows it must close that tag.
                                CreateElement = True
                                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString())
                                ' The decimals attribute depends on the data type; date, boolean,
                                ' text and other types get none.
                                Select Case dtTaxonomy.Select("ElementName='" & strYAXElementName & "'")(0).Item("DataType")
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
                                ' When the period type is neither duration nor instant, no context
                                ' was created and contextRef is left off.
                                If Not strContextYAX = "" Then textWriter.WriteAttributeString("contextRef", strContextYAX)
                                Select Case dtTaxonomy.Select("ElementName='" & strYAXElementName & "'")(0).Item("DataType")
                                    Case "xbrli:monetaryItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        ' Monetary amounts are scaled by ConvertToActualAmount
                                        ' according to the company's level of rounding before
                                        ' being written.
                                        textWriter.WriteString(ConvertToActualAmount(TPXBRL.strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), 0, dt.Rows(intRowCounter).Item(strElementName)))))
                                    Case "xbrli:decimalItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), 0, dt.Rows(intRowCounter).Item(strElementName))))
                                    Case "num:perShareItemType"
                                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), 0, dt.Rows(intRowCounter).Item(strElementName))))
                                    Case "num:percentItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        ' Percent values are stored as whole percentages and
                                        ' written as fractions, so 12.5 becomes 0.125. Pure values
                                        ' below are scaled the same way.
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), 0, dt.Rows(intRowCounter).Item(strElementName))) * 0.01)
                                    Case "xbrli:pureItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), 0, dt.Rows(intRowCounter).Item(strElementName))) * 0.01)
                                    Case "xbrli:sharesItemType"
                                        textWriter.WriteAttributeString("unitRef", "Shares")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), 0, dt.Rows(intRowCounter).Item(strElementName))))
                                    Case "xbrli:dateItemType"
                                        ' An empty or null date leaves the element empty;
                                        ' otherwise the stored text is parsed by CDate and written
                                        ' as yyyy-MM-dd.
                                        If Not IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), "", dt.Rows(intRowCounter).Item(strElementName)) = "" Then
                                            textWriter.WriteString(CDate(CStr(dt.Rows(intRowCounter).Item(strElementName))).ToString("yyyy-MM-dd"))
                                        End If
                                    Case "xbrli:booleanItemType"

                                        ' "TRUE", "1", "YES" and "Y" (any case, trimmed) map to
                                        ' true. Everything else, including null or empty, maps to
                                        ' false.
                                        Select Case UCase(CStr(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), "", dt.Rows(intRowCounter).Item(strElementName))).Trim())
                                            Case "TRUE", "1", "YES", "Y"
                                                strBooleanStatus = "true"
                                            Case Else
                                                strBooleanStatus = "false"
                                        End Select
                                        textWriter.WriteString(strBooleanStatus)
                                    Case "nonnum:textBlockItemType"
                                        ' Text starting with "{\" is loaded as RTF and any other
                                        ' text as plain text. Either way rDisclosure.Rtf then
                                        ' holds RTF for the HTML conversion.
                                        If IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), "", dt.Rows(intRowCounter).Item(strElementName)).ToString.StartsWith("{\") Then
                                            rDisclosure.Rtf = IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), "", dt.Rows(intRowCounter).Item(strElementName))
                                        Else
                                            rDisclosure.Text = IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), "", dt.Rows(intRowCounter).Item(strElementName))
                                        End If

                                        If Not rDisclosure.Text.Trim() = "" Then
                                            ' The converter's output is used when it is not blank.
                                            ' Otherwise the fallback writes RTFtoHTML output to a
                                            ' numbered temp file, loads it in a hidden WebBrowser
                                            ' and writes the browser's DocumentText.
                                            If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim() = "" Then
                                                rtfHTML = New RTFtoHTML()
                                                rtfHTML.rtf = rDisclosure.Rtf
                                                File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & TPXBRL.lnDisclosure.ToString() & ".htm", rtfHTML.html)
                                                wbTemp = New System.Windows.Forms.WebBrowser
                                                wbTemp.Visible = False
                                                wbTemp.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & TPXBRL.lnDisclosure.ToString() & ".htm")
                                                ' Messages are pumped until the browser reports
                                                ' Complete, so this call blocks until the temp page
                                                ' has loaded.
                                                While wbTemp.ReadyState <> WebBrowserReadyState.Complete
                                                    Application.DoEvents()
                                                End While
                                                textWriter.WriteString(wbTemp.DocumentText)
                                                ' Advancing lnDisclosure gives each fallback
                                                ' disclosure its own temp file name.
                                                TPXBRL.lnDisclosure = TPXBRL.lnDisclosure + 1
                                                wbTemp.Stop()
                                                wbTemp.Dispose()
                                            Else
                                                ' Output from the primary converter is passed
                                                ' through CleanHtml before being written as element
                                                ' text.
                                                textWriter.WriteString(TPXBRL.CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim()))
                                            End If
                                        End If
                                    Case Else
                                        ' All other types are written as trimmed text after
                                        ' ReplaceSpecialCharacter; null is written as an empty
                                        ' string.
                                        textWriter.WriteString(TPXBRL.ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dt.Rows(intRowCounter).Item(strElementName)), "", dt.Rows(intRowCounter).Item(strElementName))).Trim))
                                End Select
                                textWriter.WriteEndElement()
                                CreateElement = False
                                ' Each written fact is logged with its element, TAG id, context,
                                ' table and company, giving later code a map from elements to
                                ' tags.
                                dr = dtElementTaging.NewRow()
                                dr("ElementName") = strYAXElementName
                                dr("TAGName") = "TAG" & lnTAG.ToString()
                                dr("ContextRefence") = strContextYAX
                                dr("TableName") = strTableName
                                dr("CompanyID") = TPXBRL.intCompanyID
                                dtElementTaging.Rows.Add(dr)
                            End If
                        End If
                    Next

                End If
            End If
        Next
' Normal completion and the error path both leave through here.
Exit_Handler:
        Exit Sub
Err_Handler:
        MsgBox(Err.Description)
        ' Closing a half-written element keeps the writer's nesting balanced, so the caller can
        ' continue with other tables. Resume then clears the error and exits.
        If CreateElement = True Then textWriter.WriteEndElement()
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume Exit_Handler
    End Sub
#End Region

#End Region
End Class
