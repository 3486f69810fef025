' Builds XBRL facts for a borrowings schedule and writes them into an XmlTextWriter that the
' caller has already opened, taking the data from the rows of a SQL table. Each column name is
' turned into a taxonomy element name by removing asterisks and a period suffix. That element is
' looked up in the shared dtTaxonomy table, and the column is dropped if the element is abstract,
' not in the mandatory list, or holds no usable value. For each fact written,
' CreateContextReferenceNew is called with the row's three borrowing axis members; the element
' then gets its id, decimals, contextRef, unitRef and value, and a row is logged in
' dtElementTaging. The caller's lnTAG counter rises by one per fact, so tag ids keep growing
' across calls.
Imports System.Xml
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.Office.Interop

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

#Region " Master"
    ''' <summary>
    ''' Writes every qualifying fact for rows of strTableName that match the current company, FY,
    ''' report type and strYearDetail. lnTAG is ByRef, so the caller sees the last tag number used.
    ''' strDecimals is only applied to monetary and share facts, and the last four characters of
    ''' strYearDetail set the context year.
    ''' </summary>
    Private Sub WriteScheduleDetailsOfBorrowings(ByVal strTableName As String, ByRef textWriter As System.Xml.XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        ' Any runtime error jumps to err_Handler, which ends the method, so the rows and columns
        ' after a failure are not written.
        On Error GoTo err_Handler
        Dim blnElementWritten As Boolean, blnDataExists As Boolean, blnStartElementWritten As Boolean

        Dim daCommand As SqlClient.SqlDataAdapter
        Dim drValueRecord As DataRow

        Dim dtBlank As DataSet = New DataSet
        Dim dtTable As DataTable = New DataTable

        Dim i As Integer, j As Integer
        Dim strClassificationBasedOnTimePeriodAxis As String, strClassificationOfBorrowingsAxis As String, strSubclassificationOfBorrowingsAxis As String
        Dim strClassificationBasedOnTimePeriodMember As String, strClassificationOfBorrowingsMember As String, strSubclassificationOfBorrowingsMember As String
        Dim strClassificationBasedOnTimePeriodAxisPrefix As String, strSubclassificationMember As String
        Dim strFieldName As String, strContext As String, strBareName As String
        Dim strElementPrefix As String
        Dim strElementValue As String
        Dim strNonZeroVal As String

        blnStartElementWritten = False

        ' The shared connection is recreated and opened when it is closed or broken, so callers do
        ' not have to open it first.
        If TPXBRL.cnTpXBRL.State = ConnectionState.Closed Or TPXBRL.cnTpXBRL.State = ConnectionState.Broken Then
            TPXBRL.cnTpXBRL = New SqlClient.SqlConnection(TPXBRL.strRegConnectionString)
            TPXBRL.cnTpXBRL.Open()
        End If

        ' The table name is bracketed, with any ] doubled, and FY and YearDetail go in as
        ' parameters, where Nothing becomes an empty string. Order by ID fixes the order in which
        ' facts are written.
        TPXBRL.StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & TPXBRL.intNatureOfReport.ToString & " And YearDetail = @YearDetail Order by ID"

        daCommand = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        daCommand.SelectCommand.Parameters.AddWithValue("@FY", If(TPXBRL.strFY, ""))
        daCommand.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' The DataTable is filled under the literal name "strTableName", and the next statement
        ' reads it back by that same name, so the two strings must stay equal.
        daCommand.Fill(dtBlank, "strTableName")

        dtTable = dtBlank.Tables("strTableName") 'Classification Details of Long Term Borrowings

        Dim strColumnName As String = ""
        strClassificationBasedOnTimePeriodAxis = "ClassificationBasedOnTimePeriodAxis"
        ' The time-period axis prefix is looked up once for all rows; if the taxonomy lacks that
        ' element, (0) throws and control goes to the handler before any row is written.
        strClassificationBasedOnTimePeriodAxisPrefix = dtTaxonomy.Select("ElementName='" & strClassificationBasedOnTimePeriodAxis & "'")(0).Item("Prefix")
        strClassificationOfBorrowingsAxis = "ClassificationOfBorrowingsAxis"
        strSubclassificationOfBorrowingsAxis = "SubclassificationOfBorrowingsAxis"


        For i = 0 To dtTable.Rows.Count - 1  'Data Fetching here
            strNonZeroVal = ""
            ' Each axis member becomes an empty string when the cell is DBNull, and the members
            ' are passed unchanged to the context builder.
            strClassificationBasedOnTimePeriodMember = IIf(IsDBNull(dtTable.Rows(i).Item("ClassificationBasedOnTimePeriodAxis")), "", dtTable.Rows(i).Item("ClassificationBasedOnTimePeriodAxis"))
            strClassificationOfBorrowingsMember = IIf(IsDBNull(dtTable.Rows(i).Item("ClassificationOfBorrowingsAxis")), "", dtTable.Rows(i).Item("ClassificationOfBorrowingsAxis"))
            strSubclassificationOfBorrowingsMember = IIf(IsDBNull(dtTable.Rows(i).Item("SubclassificationOfBorrowingsAxis")), "", dtTable.Rows(i).Item("SubclassificationOfBorrowingsAxis"))
            strSubclassificationMember = strSubclassificationOfBorrowingsMember
            ' The subclassification with asterisks removed and trimmed is what the
            ' NatureOfSecurity check compares against, and it is also passed to the context
            ' builder.
            strSubclassificationMember = strSubclassificationMember.Replace("*", "").Trim

            If strConitionElement <> "" Then
                If IIf(IsDBNull(dtTable.Rows(i).Item(strConitionElement)), "", dtTable.Rows(i).Item(strConitionElement)) <> "" Then
                End If
            End If

            ' Rows classified as BorrowingsMember are skipped entirely, and none of their columns
            ' are tagged.
            If strClassificationOfBorrowingsMember = "BorrowingsMember" Then
                GoTo SkipRemainingCode
            End If

            'Generating the xml file for records of Secured/unsecured borrowing(s)
            For j = 0 To dtTable.Columns.Count - 1
                blnDataExists = False
                strColumnName = ""
                ' The asterisks-free column name loses a known period suffix by its exact length:
                ' "-Opening" and "-Closing" are 8 characters, "-Brought Forward" 16 and "-Carried
                ' to Balance Sheet" 25. So "Borrowings-Opening" (18 characters) gives
                ' "Borrowings".
                strFieldName = dtTable.Columns.Item(j).ColumnName
                strBareName = strFieldName.Replace("*", "").Trim
                If strBareName.EndsWith("-Opening") Then
                    strColumnName = strBareName.Substring(0, strBareName.Length - 8)
                ElseIf strBareName.EndsWith("-Closing") Then
                    strColumnName = strBareName.Substring(0, strBareName.Length - 8)
                ElseIf strBareName.EndsWith("-Brought Forward") Then
                    strColumnName = strBareName.Substring(0, strBareName.Length - 16)
                ElseIf strBareName.EndsWith("-Carried to Balance Sheet") Then 'Added New at 14 Jan 2020
                    strColumnName = strBareName.Substring(0, strBareName.Length - 25)
                Else
                    strColumnName = strBareName
                End If

                ' Opening balances are left out for the current FY when the first-year-of-filing
                ' box is checked.
                If strBareName.EndsWith("-Opening") And (strYearDetail = TPXBRL.strFY) And chkFirstYearOfFiling.Checked = True Then
                    GoTo NextColumn
                End If

                'Check Element Name Present in IND AS Taxonomy
                If dtTaxonomy.Select("ElementName ='" & strColumnName & "'").Length = 0 Then
                    GoTo NextColumn 'Skip if element name does not exists.
                End If

                'Find Prefix of Element from Taxonomy table
                strElementPrefix = dtTaxonomy.Select("ElementName='" & strColumnName & "'")(0).Item("Prefix")

                'To Avoid Abstract elements defined in Taxonomy
                If dtTaxonomy.Select("ElementName='" & strColumnName & "'")(0).Item("Abstract") = "true" Then
                    GoTo NextColumn 'Skip if element is Abstract element.
                End If

                'To Avoid mandatory element which are not defined in tagging sheet
                'This is most important to avoid default tagging for View
                If dtMandatory.Select("ElementName='" & strColumnName & "'").Length > 0 Then
                    'Skip Mandatory Entry from here
                    blnDataExists = True
                    If strColumnName = "NatureOfSecurity" And strSubclassificationMember <> "SecuredBorrowingsMember" Then
                        blnDataExists = False
                    End If
                End If

                If blnDataExists = False Then
                    ' Any other element needs a non-empty cell. Numeric types also need Val of the
                    ' cell to be non-zero, so "0.00" or a non-numeric text is skipped, except that
                    ' Borrowings is written even when it is zero.
                    If IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName)) <> "" Then
                        'Data Exists then check others condition
                        Select Case dtTaxonomy.Select("ElementName='" & strColumnName & "'")(0).Item("DataType")
                            Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "pure"
                                'NegativeContribution to Borrowings is to be checked with Value should not be Zero
                                If (Val(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName)))) <> 0 Then
                                    blnDataExists = True
                                End If
                                If blnDataExists = False And strColumnName = "Borrowings" Then
                                    blnDataExists = True
                                End If
                            Case Else
                                ' This text element is never written through the non-mandatory
                                ' path, even when its cell has text.
                                If strColumnName = "ParticularsOfAnyRedeemedBondsDebenturesWhichCompanyHasPowerToReissue" Then
                                    blnDataExists = False
                                Else
                                    blnDataExists = True
                                End If
                        End Select
                    End If
                End If

                ' For these four elements the rule below replaces every earlier decision,
                ' including the mandatory one: each is written only when its cell is non-empty,
                ' and the default date only when IsDate accepts the value.
                Select Case strColumnName
                    Case "OutstandingAmountOfContinuingDefaultPrincipal", "OutstandingAmountOfContinuingDefaultInterest", "TermsOfRepaymentOfLongTermLoansAndOtherLongTermLoans", "BeginningDateOfContinuingDefaultForBorrowings"
                        If IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName)) <> "" Then
                            blnDataExists = True
                        Else
                            blnDataExists = False
                        End If
                        If strColumnName = "BeginningDateOfContinuingDefaultForBorrowings" Then
                            If IsDate(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName))) Then
                                blnDataExists = True
                            Else
                                blnDataExists = False
                            End If
                        End If
                End Select

                If blnDataExists = True Then
                    ' The counter goes up before the write, so a call that starts with lnTAG = 5
                    ' gives its first fact the id TAG6.
                    lnTAG = lnTAG + 1
                    strContext = ""
                    If dtTaxonomy.Select("ElementName='" & strColumnName & "'")(0).Item("PeriodType") = "duration" Then
                        ' Duration facts use the year taken from the last four characters of
                        ' strYearDetail. strContext is rebuilt from the same letter, year and
                        ' strNonZeroVal given to CreateContextReferenceNew; for example, a year
                        ' detail ending in 2024 gives "D2024-" followed by strNonZeroVal.
                        CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strNonZeroVal, textWriter, strSubclassificationMember, strClassificationBasedOnTimePeriodAxisPrefix, strClassificationBasedOnTimePeriodAxis, strClassificationBasedOnTimePeriodMember, strClassificationOfBorrowingsAxis, strClassificationOfBorrowingsMember, strSubclassificationOfBorrowingsAxis, strSubclassificationOfBorrowingsMember, "", "", False, "")
                        strContext = "D" & Strings.Right(strYearDetail, 4) & "-" & strNonZeroVal
                    ElseIf dtTaxonomy.Select("ElementName='" & strColumnName & "'")(0).Item("PeriodType") = "instant" Then
                        ' Opening and brought-forward instants are dated to the year before, so a
                        ' year ending in 2024 gives "I2023-". If the last four characters are not
                        ' numeric, the subtraction throws and control goes to the handler.
                        If strBareName.EndsWith("-Opening") Or strBareName.EndsWith("-Brought Forward") Then
                            CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, strNonZeroVal, textWriter, strSubclassificationMember, strClassificationBasedOnTimePeriodAxisPrefix, strClassificationBasedOnTimePeriodAxis, strClassificationBasedOnTimePeriodMember, strClassificationOfBorrowingsAxis, strClassificationOfBorrowingsMember, strSubclassificationOfBorrowingsAxis, strSubclassificationOfBorrowingsMember, "", "", False, "")
                            strContext = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & strNonZeroVal
                        Else
                            CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strNonZeroVal, textWriter, strSubclassificationMember, strClassificationBasedOnTimePeriodAxisPrefix, strClassificationBasedOnTimePeriodAxis, strClassificationBasedOnTimePeriodMember, strClassificationOfBorrowingsAxis, strClassificationOfBorrowingsMember, strSubclassificationOfBorrowingsAxis, strSubclassificationOfBorrowingsMember, "", "", False, "")
                            strContext = "I" & Strings.Right(strYearDetail, 4) & "-" & strNonZeroVal
                        End If
                    End If

                    ' The element is written as prefix:name from the taxonomy. blnElementWritten
                    ' stays True until the end tag, so the handler knows whether it must close an
                    ' open element.
                    textWriter.WriteStartElement(strElementPrefix & ":" & strColumnName)
                    blnElementWritten = True
                    'Decimals
                    textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                    ' Monetary and share facts take the caller's decimals, percent facts 4,
                    ' decimal and pure facts 2, and per-share facts INF. Any other type is written
                    ' with no decimals attribute.
                    Select Case dtTaxonomy.Select("ElementName='" & strColumnName & "'")(0).Item("DataType")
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

                    ' When the element's period type is neither duration nor instant, strContext
                    ' stays empty and no contextRef is written.
                    If strContext <> "" Then
                        textWriter.WriteAttributeString("contextRef", strContext)
                    End If

                    Select Case dtTaxonomy.Select("ElementName='" & strColumnName & "'")(0).Item("DataType")
                        Case "xbrli:monetaryItemType"
                            textWriter.WriteAttributeString("unitRef", "INR")
                            ' Monetary values are scaled by ConvertToActualAmount according to the
                            ' company's rounding level, and DBNull becomes 0.
                            textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), 0, dtTable.Rows(i).Item(strFieldName)))))
                        Case "xbrli:decimalItemType"
                            textWriter.WriteAttributeString("unitRef", "INR")
                            textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), 0, dtTable.Rows(i).Item(strFieldName))))
                        Case "num:perShareItemType"
                            textWriter.WriteAttributeString("unitRef", "INRPerShare")
                            textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), 0, dtTable.Rows(i).Item(strFieldName))))
                        Case "num:percentItemType"
                            textWriter.WriteAttributeString("unitRef", "Pure")
                            ' Percentages are stored as whole numbers and written as fractions, so
                            ' 12.5 becomes 0.125.
                            textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), 0, dtTable.Rows(i).Item(strFieldName))) * 0.01)
                        Case "xbrli:pureItemType" ' Added For Half Year Result
                            textWriter.WriteAttributeString("unitRef", "Pure")
                            textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), 0, dtTable.Rows(i).Item(strFieldName))) * 0.01)
                        Case "xbrli:sharesItemType"
                            textWriter.WriteAttributeString("unitRef", "Shares")
                            textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), 0, dtTable.Rows(i).Item(strFieldName))))
                        Case "xbrli:dateItemType"
                            If IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName)) <> "" Then
                                ' Dates are parsed with CDate and written in ISO form, for example
                                ' as 2024-03-31.
                                textWriter.WriteString((CDate(CStr(dtTable.Rows(i).Item(strFieldName)))).ToString("yyyy-MM-dd"))
                            End If
                        Case "xbrli:booleanItemType"
                            ' The match ignores case and surrounding spaces: TRUE, 1, YES or Y
                            ' give "true", and anything else, an empty cell included, gives
                            ' "false".
                            Select Case UCase(CStr(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName))).Trim)
                                Case "TRUE", "1", "YES", "Y" 'Added Y
                                    strElementValue = "true"
                                Case Else
                                    strElementValue = "false"
                            End Select
                            textWriter.WriteString(strElementValue)
                        Case "nonnum:textBlockItemType"
                            ' Text that starts with "{\" is loaded as RTF and anything else as
                            ' plain text, so rDisclosure.Rtf always holds RTF for the HTML
                            ' conversion. Empty or blank text writes no content.
                            Dim WebControlDis As New WebBrowser
                            If IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName)).ToString.StartsWith("{\") = True Then
                                rDisclosure.Rtf = IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName))
                            Else
                                rDisclosure.Text = IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName))
                            End If
                            If rDisclosure.Text.Trim <> "" Then
                                If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                    ' When ConvertToHTML returns nothing, RTFtoHTML writes a
                                    ' numbered .htm file under the startup Temp folder, which must
                                    ' exist, and a hidden WebBrowser loads it so that its
                                    ' DocumentText can be written. lnDisclosure then rises, so
                                    ' each such file gets its own name.
                                    Dim TPConverter As New RTFtoHTML
                                    TPConverter.rtf = rDisclosure.Rtf
                                    File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", TPConverter.html)
                                    WebControlDis.Visible = False
                                    WebControlDis.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                    ' Messages are pumped until the browser reports Complete,
                                    ' because DocumentText is only read after the page has loaded.
                                    While Not WebControlDis.ReadyState = WebBrowserReadyState.Complete
                                        Application.DoEvents()
                                    End While
                                    textWriter.WriteString(WebControlDis.DocumentText)
                                    lnDisclosure = lnDisclosure + 1
                                    WebControlDis.Stop()
                                    WebControlDis.Dispose()
                                Else
                                    textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                End If
                            End If
                            WebControlDis.Dispose()
                        Case Else
                            ' All other types are written as trimmed text passed through
                            ' ReplaceSpecialCharacter, and DBNull becomes an empty element.
                            textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i).Item(strFieldName)), "", dtTable.Rows(i).Item(strFieldName))).Trim))
                    End Select

                    textWriter.WriteEndElement()

                    ' The flag is cleared after the end tag, so a later error in the same column
                    ' does not make the handler close an element twice.
                    blnElementWritten = False

                    ' Each fact is logged with its element name, tag id, context, source table and
                    ' company, which ties each TAG id back to where it came from.
                    drValueRecord = dtElementTaging.NewRow
                    drValueRecord.Item("ElementName") = strColumnName
                    drValueRecord.Item("TAGName") = "TAG" & lnTAG.ToString
                    drValueRecord.Item("ContextRefence") = strContext
                    drValueRecord.Item("TableName") = strTableName
                    drValueRecord.Item("CompanyID") = TPXBRL.intCompanyID
                    dtElementTaging.Rows.Add(drValueRecord)

                End If
' Target of every column-level skip; control moves on to the next column of the same row.
NextColumn:
            Next

' Target of the BorrowingsMember skip; control moves on to the next row.
SkipRemainingCode:
        Next

exit_Sub:
        Exit Sub


err_Handler:
        ' The handler shows the raw error and then a message naming the table. It closes any
        ' element left open so the writer's nesting stays balanced, and Resume clears the error
        ' and leaves the method.
        MsgBox(Err.Description)
        If blnElementWritten = True Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume exit_Sub

    End Sub
#End Region


End Class
