' Writes the XBRL facts of the tangible-assets schedule into an instance document that is already
' open in an XmlTextWriter. Rows for the current company, financial year, report type and year
' detail are read from a named table. Each column name is reduced to a taxonomy element name, and
' a filter decides whether that cell becomes a fact. A context is created through
' CreateContextReferenceNew, then the element is written with decimals, contextRef and unitRef
' attributes and a value formatted for its data type. Every fact written advances the caller's
' lnTAG counter and is logged in dtElementTaging.
Imports System.Xml
Imports System.IO
Imports Microsoft.Office.Interop

Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports System.Resources


Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

#Region "Tagger"

    ''' <summary>
    ''' Column values are written as facts, with lnTAG passed ByRef so tag numbering continues
    ''' across calls. strDecimals is used for the decimals attribute of monetary and shares items.
    ''' When strConitionElement names a column, rows whose value there is null or empty are skipped.
    ''' </summary>
    Private Sub WriteScheduleDetailsTangibleAssetAddinfo(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, _
                                                     ByRef lnTAG As Long, _
                                                      ByVal strDecimals As String, ByVal strStartElement As String, _
                                                     ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")

        ' Any runtime error jumps to L4, including a failed taxonomy lookup, a failed CDate or a
        ' failed connection.
        On Error GoTo L4
        Dim lnCount, intColCount As Integer
        Dim strElementName As String
        Dim strAxisName As String
        Dim strMemberName As String
        Dim strDimension As String
        Dim strSubDimension As String

        Dim strYearend As String
        Dim strRef As String
        Dim strContextRef As String
        Dim strPrefix1, strPrefix, strElementPrefix, strMemberPref As String
        Dim bIsMandatory, bIsStarted As Boolean
        Dim drRow As DataRow
        Dim cmDSet As New DataSet
        Dim cmdTable As New DataTable
        Dim da As SqlDataAdapter

        ' bIsStarted is True only while a start tag is open, so the error handler can close it and
        ' keep the writer's nesting balanced.
        bIsStarted = False


        ' The shared connection is recreated from strRegConnectionString when it is closed or
        ' broken, and otherwise reused as is.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        ' The table name is bracket-quoted with any ] doubled; FY and YearDetail go in as
        ' parameters. Ordering by ID makes facts come out in the stored row order.
        StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & intCompanyID.ToString() & " And FY = @FY And ReportType = " & intNatureOfReport.ToString() _
                & " And YearDetail = @YearDetail" & " Order by ID"

        da = New SqlDataAdapter(StrSql, cnTpXBRL)
        ' If(x, "") turns a Nothing year value into an empty string, so the parameter is never
        ' Nothing.
        da.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        da.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' The dataset table key is the literal text "strTableName", and the next line reads it
        ' back under the same key.
        da.Fill(cmDSet, "strTableName")
        cmdTable = cmDSet.Tables("strTableName")
        strRef = ""
        strAxisName = "ClassesOfTangibleAssetsAxis"
        ' If the axis element is not in dtTaxonomy, Select returns an empty array, indexing (0)
        ' raises an error, and control goes to L4.
        strPrefix1 = dtTaxonomy.Select("ElementName='" & strAxisName & "'")(0)("Prefix")

        strSubDimension = "SubClassesOfTangibleAssetsAxis"

        For lnCount = 0 To cmdTable.Rows.Count - 1
            strContextRef = ""
            ' strYearend holds the class-axis member of the row; the value
            ' CompanyTotalTangibleAssetsMember selects contexts that leave out the class axis.
            strYearend = IIf(IsDBNull(cmdTable.Rows(lnCount)("ClassesOfTangibleAssetsAxis")), "", cmdTable.Rows(lnCount)("ClassesOfTangibleAssetsAxis"))
            strDimension = IIf(IsDBNull(cmdTable.Rows(lnCount)("MemberName")), "", cmdTable.Rows(lnCount)("MemberName"))

            ' strMemberPref is the subclass member with asterisks removed and trimmed; the raw
            ' value is still passed separately as strMemberName.
            strMemberName = IIf(IsDBNull(cmdTable.Rows(lnCount)("SubClassesOfTangibleAssetsAxis")), "", cmdTable.Rows(lnCount)("SubClassesOfTangibleAssetsAxis"))
            strMemberPref = strMemberName
            strMemberPref = strMemberPref.Replace("*", "").Trim()

            If Not strConitionElement = "" Then
                If IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strConitionElement)), "", cmdTable.Rows(lnCount).Item(strConitionElement)) <> "" Then
                Else
                    ' Jumps to the outer Next, so no column of this row is written.
                    GoTo LastLine
                End If
            End If

            ' Every column is tried, including key columns such as ID or CompanyID; any name with
            ' no taxonomy element is passed over by the lookup below.
            For intColCount = 0 To cmdTable.Columns.Count - 1
                bIsMandatory = False
                strElementName = ""

                strPrefix = cmdTable.Columns(intColCount).ColumnName
                strPrefix = strPrefix.Replace("*", "").Trim()

                ' Suffix lengths: "-Opening" and "-Closing" are 8 characters, "-Brought Forward"
                ' 16, "-Carried to Balance Sheet" 25. For example, "GrossBlock-Closing" becomes
                ' "GrossBlock", while strPrefix keeps the suffix for reading the cell and choosing
                ' the period.
                If strPrefix.EndsWith("-Opening") Then
                    strElementName = strPrefix.Substring(0, strPrefix.Length - 8)

                ElseIf strPrefix.EndsWith("-Closing") Then
                    strElementName = strPrefix.Substring(0, strPrefix.Length - 8)

                ElseIf strPrefix.EndsWith("-Brought Forward") Then

                    strElementName = strPrefix.Substring(0, strPrefix.Length - 16)
                ElseIf strPrefix.EndsWith("-Carried to Balance Sheet") Then
                    strElementName = strPrefix.Substring(0, strPrefix.Length - 25)
                Else
                    strElementName = strPrefix


                End If

                ' For the current year of a first-time filing, opening balances are not written;
                ' SkipControl moves on to the next column.
                If strPrefix.EndsWith("-Opening") And strYearDetail = strFY Then
                    If chkFirstYearOfFiling.Checked Then
                        GoTo SkipControl
                    End If
                End If

                If dtTaxonomy.Select("ElementName ='" & strElementName & "'").Length <> 0 Then

                    strElementPrefix = dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("Prefix")

                    ' Abstract elements never produce a fact.
                    If dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("Abstract") <> "true" Then

                        ' Elements listed in dtMandatory are written even when the cell is empty
                        ' or zero. Other elements need a non-empty cell, and numeric types also
                        ' need a non-zero value.
                        If dtMandatory.Select("ElementName='" & strElementName & "'").Length > 0 Then
                            bIsMandatory = True
                        End If
                        If bIsMandatory = False Then

                            If IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix)) <> "" Then

                                Select Case dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType")
                                    Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                        ' Val returns 0 for "0", for blanks and for text without a
                                        ' leading number, so such numeric cells are not written.
                                        If Val(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix))) <> 0 Then
                                            bIsMandatory = True

                                        End If
                                    Case Else
                                        bIsMandatory = True
                                End Select

                            End If

                        End If
                        If bIsMandatory = True Then

                            ' The counter is advanced before writing, so the id is "TAG" plus the
                            ' new value, and the caller sees the last number used.
                            lnTAG = lnTAG + 1
                            strRef = ""


                            ' The context year is the last four characters of strYearDetail. If it
                            ' ends in 2024, a duration fact gets the reference "D2024-" followed
                            ' by strContextRef as it stands after the call.
                            If dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("PeriodType") = "duration" Then

                                ' For the company total, the context carries only the subclass
                                ' axis. Otherwise it carries the class axis with strDimension and
                                ' the subclass axis with strMemberName.
                                If strYearend = "CompanyTotalTangibleAssetsMember" Then
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContextRef, textWriter, strMemberPref, strPrefix1, strSubDimension, strMemberName, "", "", "", "", "", "", False, "Tangible")
                                    strRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContextRef
                                Else
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContextRef, textWriter, strMemberPref, strPrefix1, strAxisName, strDimension, strSubDimension, strMemberName, "", "", "", "", False, "Tangible")
                                    strRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContextRef
                                End If


                            ElseIf dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("PeriodType") = "instant" Then

                                ' Opening and brought-forward values are instants at the previous
                                ' year end: the string "2024" minus 1 gives 2023, so the reference
                                ' becomes "I2023-" followed by the context id.
                                If strPrefix.EndsWith("-Opening") Or strPrefix.EndsWith("-Brought Forward") Then

                                    If strYearend = "CompanyTotalTangibleAssetsMember" Then
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString(), strTableName, strContextRef, textWriter, strMemberPref, strPrefix1, strSubDimension, strMemberName, "", "", "", "", "", "", False, "Tangible")
                                        strRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString() & "-" & strContextRef
                                    Else
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString(), strTableName, strContextRef, textWriter, strMemberPref, strPrefix1, strAxisName, strDimension, strSubDimension, strMemberName, "", "", "", "", False, "Tangible")
                                        strRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString() & "-" & strContextRef
                                    End If

                                Else

                                    ' Closing balances and every other instant column use the year
                                    ' taken from strYearDetail itself.
                                    If strYearend = "CompanyTotalTangibleAssetsMember" Then
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContextRef, textWriter, strMemberPref, strPrefix1, strSubDimension, strMemberName, "", "", "", "", "", "", False, "Tangible")
                                        strRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContextRef
                                    Else
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContextRef, textWriter, strMemberPref, strPrefix1, strAxisName, strDimension, strSubDimension, strMemberName, "", "", "", "", False, "Tangible")
                                        strRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContextRef
                                    End If
                                End If

                            End If

                            textWriter.WriteStartElement(strElementPrefix & ":" & strElementName)
                            bIsStarted = True
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString())

                            ' Only numeric types get a decimals attribute; date, boolean, text and
                            ' other types are written without one.
                            Select Case dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType")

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


                            ' strRef stays empty when PeriodType is neither duration nor instant,
                            ' and then contextRef is left off.
                            If Not strRef = "" Then
                                textWriter.WriteAttributeString("contextRef", strRef)
                            End If

                            Select Case dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType")
                                Case "xbrli:monetaryItemType"

                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    ' Monetary cells are scaled by ConvertToActualAmount according
                                    ' to strCompanyLevelsOfRounding before being written.
                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), 0, cmdTable.Rows(lnCount).Item(strPrefix)))))

                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), 0, cmdTable.Rows(lnCount).Item(strPrefix))))

                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), 0, cmdTable.Rows(lnCount).Item(strPrefix))))

                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    ' Percent and pure cells are stored as percentages and written
                                    ' as fractions, so 12.5 becomes 0.125.
                                    textWriter.WriteString(Val(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), 0, cmdTable.Rows(lnCount).Item(strPrefix))) * (0.01))

                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), 0, cmdTable.Rows(lnCount).Item(strPrefix))) * (0.01))

                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), 0, cmdTable.Rows(lnCount).Item(strPrefix))))

                                Case "xbrli:dateItemType"

                                    ' An empty date cell leaves the element empty; otherwise CDate
                                    ' parses it and writes it in ISO yyyy-MM-dd form.
                                    If IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix)) <> "" Then

                                        textWriter.WriteString(CDate(CStr(cmdTable.Rows(lnCount).Item(strPrefix))).ToString("yyyy-MM-dd"))
                                    End If

                                Case "xbrli:booleanItemType"
                                    Dim strGet As String
                                    ' After trimming and upper-casing, TRUE, 1, YES and Y map to
                                    ' "true"; anything else, including an empty cell, maps to
                                    ' "false".
                                    strGet = UCase(CStr(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix))).Trim())
                                    Select Case strGet
                                        Case "TRUE", "1", "YES", "Y"
                                            strGet = "true"
                                        Case Else
                                            strGet = "false"
                                    End Select
                                    textWriter.WriteString(strGet)
                                Case "nonnum:textBlockItemType"
                                    Dim WebBQT As WebBrowser
                                    ' A value starting with "{\" is loaded as RTF into the
                                    ' rDisclosure control; any other value is loaded as plain
                                    ' text, so both paths end up as RTF in rDisclosure.Rtf.
                                    If IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix)).ToString().StartsWith("{\") Then
                                        'show in rich text means spares
                                        rDisclosure.Rtf = IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix))
                                    Else
                                        'oops got a text
                                        rDisclosure.Text = IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix))
                                    End If
                                    ' A disclosure that is blank after trimming leaves the element
                                    ' empty.
                                    If Not rDisclosure.Text.Trim() = "" Then

                                        ' When ConvertToHTMLFile gives blank output, RTFtoHTML is
                                        ' used instead. Its HTML is saved to a temp .htm file,
                                        ' loaded in a hidden WebBrowser, and its DocumentText is
                                        ' written. lnDisclosure keeps each temp file name
                                        ' distinct.
                                        If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim() = "" Then

                                            Dim rtfHTML As RTFtoHTML
                                            rtfHTML = New RTFtoHTML
                                            rtfHTML.rtf = rDisclosure.Rtf
                                            File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString() & ".htm", rtfHTML.html)
                                            WebBQT = New WebBrowser()
                                            WebBQT.Visible = False
                                            WebBQT.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString() & ".htm")
                                            ' Messages are pumped until loading completes, so
                                            ' other UI events can run in the middle of this write.
                                            While WebBQT.ReadyState <> WebBrowserReadyState.Complete
                                                Application.DoEvents()
                                            End While
                                            ' WriteString escapes markup, so the HTML is stored as
                                            ' escaped text inside the fact and not as child
                                            ' elements.
                                            textWriter.WriteString(WebBQT.DocumentText)
                                            lnDisclosure += 1
                                            WebBQT.Stop()
                                            WebBQT.Dispose()


                                        Else

                                            ' ConvertToHTMLFile runs a second time here, and its
                                            ' trimmed output goes through CleanHtml before being
                                            ' written.
                                            textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim()))

                                        End If
                                    End If
                                Case Else
                                    ' All other types are written as trimmed text after
                                    ' ReplaceSpecialCharacter.
                                    textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(cmdTable.Rows(lnCount).Item(strPrefix)), "", cmdTable.Rows(lnCount).Item(strPrefix))).Trim()))
                            End Select
                            textWriter.WriteEndElement()
                            bIsStarted = False


                            ' Each fact is logged with its element, tag id, context reference,
                            ' table and company in the shared dtElementTaging table.
                            drRow = dtElementTaging.NewRow()
                            drRow("ElementName") = strElementName
                            drRow("TAGName") = "TAG" & lnTAG.ToString
                            drRow("ContextRefence") = strRef
                            drRow("TableName") = strTableName
                            drRow("CompanyID") = intCompanyID

                            dtElementTaging.Rows.Add(drRow)

                        End If
                    End If
                End If
SkipControl:
            Next
LastLine:
        Next
L3:
        Exit Sub
L4:
        ' The handler reports the error, closes any open element and reports again with the table
        ' name. Resume L3 then leaves the method, so facts already written remain and later rows
        ' and columns are not processed.
        MsgBox(Err.Description)
        If bIsStarted = True Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & Chr(13) & Chr(10) & _
               "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume L3

    End Sub

#End Region

End Class
