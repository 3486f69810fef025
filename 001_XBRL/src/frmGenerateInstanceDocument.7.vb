#Region " Imports "

Imports System
Imports System.Xml
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Font
Imports VB = Microsoft.VisualBasic

#End Region

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

#Region "     WriteSchedule     "
    ''' <summary>
    ''' Writes the facts of one schedule table to textWriter. It reads the rows for the current
    ''' company, year and report type and reduces each row's element name to its taxonomy base name.
    ''' It then handles the row for the current year from CYAmount and, from the Prefix label on,
    ''' for the previous year from PYAmount. Every written fact takes the next lnTAG value as its
    ''' TAG id and is recorded in dtElementTaging, which later rows consult so that an element and
    ''' context pair is never written twice.
    ''' </summary>
    Private Sub WriteSchedule(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, _
                                 ByRef lnTAG As Long, ByVal strDecimals As String)
        ' Any runtime error jumps to L. L closes an open element, reports the error and ends the
        ' schedule, so the rows after the failing one are not written.
        On Error GoTo L
        ' True when the taxonomy gives the element the string item type. Such rows take a separate
        ' path in both years that compares the raw text instead of using Val, and that writes no
        ' decimals or unitRef attribute.
        Dim blnTagName As Boolean
        ' True for text-block elements. It is read only in the branches for values with no leading
        ' number, where a disclosure whose parsed text is empty is skipped for that year.
        Dim blnDisclosure As Boolean
        ' Decides whether a value with no numeric content is still written. It is reset for every
        ' row and can be set by dtMandatory, by a nonzero amount in either year, by the
        ' opening-balance rule for closing rows and by the per-table overrides. The string rule,
        ' the overrides and the previous-year forced branch can set it again.
        Dim blnWriteElement As Boolean
        ' A new DataSet is made on every call, so rows from one schedule never mix with those of
        ' another.
        Dim oDs As New DataSet
        ' This empty table is replaced by the filled one from oDs before any row is read.
        Dim dtTable As New DataTable
        ' Builds each record added to dtElementTaging after an element has been closed.
        Dim drElementTaging As DataRow
        Dim blnStartElement As Boolean

        ' The shared connection is reopened only when it is Closed or Broken. Any other state
        ' reuses it as it is.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            ' The new connection object is stored in the shared cnTpXBRL field, so it stays open
            ' for later calls and for other users of that field.
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            ' If opening fails, control jumps to L, which shows the message and returns without
            ' writing any row of this schedule.
            cnTpXBRL.Open()
        End If
        ' The table name is bracket-quoted with "]" doubled. CompanyID and ReportType are inlined
        ' as integers, and FY is passed as a parameter. Ordering by ID fixes which of two
        ' duplicate rows is written first.
        StrSql = "Select * From [" & Replace(strTableName, "]", "]]") & "] Where CompanyID =" & _
            intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " Order by ID"
        ' The adapter uses the shared connection. Because the connection is already open when Fill
        ' runs, Fill leaves it open afterwards.
        Dim da As New SqlDataAdapter(StrSql, cnTpXBRL)
        ' A null strFY is sent as an empty string, which yields no rows, so the loop writes
        ' nothing.
        da.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' The DataTable is named with the literal text "strTableName", not the parameter's value.
        ' The next line must look it up by the same literal.
        da.Fill(oDs, "strTableName")
        ' dtTable now holds the rows in ID order. If the query matches nothing, the table is empty
        ' and the loop below does not run.
        dtTable = oDs.Tables("strTableName")

        ' Holds the context id of the fact being written, such as "D2013" or "I2012". It is
        ' cleared before every context is worked out. If the taxonomy PeriodType is neither
        ' duration nor instant, it stays empty, so no contextRef is written and the duplicate
        ' check keys on an empty context.
        Dim strValue As String = ""
        ' The base element name with any period suffix removed. It drives every taxonomy,
        ' mandatory and duplicate lookup and is the local part of the written element name.
        ' Because names are placed inside single quotes in the Select filter expressions, they
        ' must not contain a quote.
        Dim strStartElementName As String = ""

        Dim strOpenCloseElementName As String
        Dim strPrefix As String
        ' Rows are handled one at a time. A row can write at most two facts, one for each year.
        ' Every skip jumps to NextRecord so that the row's two text boxes are disposed.
        For i As Integer = 0 To dtTable.Rows.Count - 1
            blnWriteElement = False
            blnTagName = False
            blnDisclosure = False

            ' The raw name keeps its suffix, which later decides the instant context. CStr raises
            ' an error on a null ElementName, and the schedule then ends at L.
            strOpenCloseElementName = CStr(dtTable.Rows(i)("ElementName"))
            ' Both "-Opening" and "-Closing" are 8 characters, "-Brought Forward" is 16 and
            ' "-Carried to Balance Sheet" is 25. For example, "Reserves-Closing" (16 characters)
            ' minus 8 leaves "Reserves". If a suffix is changed, its count must change with it, or
            ' the taxonomy lookup below will not match.
            If strOpenCloseElementName.EndsWith("-Opening") = True Then
                strStartElementName = strOpenCloseElementName.Substring(0, strOpenCloseElementName.Length - 8)
            ElseIf strOpenCloseElementName.EndsWith("-Closing") = True Then
                strStartElementName = strOpenCloseElementName.Substring(0, strOpenCloseElementName.Length - 8)
            ElseIf strOpenCloseElementName.EndsWith("-Brought Forward") = True Then
                ' For example, "Surplus-Brought Forward" (23 characters) minus 16 leaves
                ' "Surplus".
                strStartElementName = strOpenCloseElementName.Substring(0, strOpenCloseElementName.Length - 16)
            ElseIf strOpenCloseElementName.EndsWith("-Carried to Balance Sheet") = True Then
                ' For example, "Profit-Carried to Balance Sheet" (31 characters) minus 25 leaves
                ' "Profit".
                strStartElementName = strOpenCloseElementName.Substring(0, strOpenCloseElementName.Length - 25)
            Else
                ' A name with no known suffix is used as it is. Its instant facts fall into the
                ' plain branches, which use the year's own instant.
                strStartElementName = strOpenCloseElementName
            End If

            ' Rows whose base name is absent from dtTaxonomy are skipped entirely. Every later
            ' dtTaxonomy lookup takes row 0 of this same filter, so it relies on a match existing.
            If dtTaxonomy.Select("ElementName='" & strStartElementName & "'").Length = 0 Then GoTo NextRecord

            'For disclosure
            Dim rtCY As New RichTextBox
            ' Both boxes are created for every row that passes the taxonomy check, even when the
            ' element is not a text block. They are disposed at NextRecord.
            Dim rtPY As New RichTextBox

            ' Text-block values that start with "{\" are loaded as RTF and all others as plain
            ' text. As a result, rtCY.Text and rtPY.Text hold the visible text either way, and the
            ' empty checks in the third branches use that text.
            If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "nonnum:textBlockItemType" Then

                ' Marks the row as a disclosure. blnDisclosure is tested only together with the
                ' text of rtCY or rtPY.
                blnDisclosure = True

                ' IIf always evaluates both of its value arguments, so the column is read more
                ' than once. A null amount becomes an empty string, which does not start with "{\"
                ' and is therefore loaded as plain text.
                If CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))).ToString.StartsWith("{\") Then
                    ' Setting Rtf parses the stored markup. If the markup is not valid RTF, the
                    ' RichTextBox raises an error and the schedule ends at L.
                    rtCY.Rtf = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                Else
                    rtCY.Text = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                End If

                ' The previous-year value is loaded into its own box by the same test, so the
                ' emptiness of each year is judged separately.
                If CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))).ToString.StartsWith("{\") Then
                    rtPY.Rtf = CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))
                Else
                    rtPY.Text = CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))
                End If
            End If

            ' for Link 
            If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "xbrli:stringItemType" Then
                ' A string element skips the numeric tests. Its write decision comes only from its
                ' own text in each year, and blnWriteElement plays no part.
                blnTagName = True
            End If

            ' The written element name is the prefix, a colon and the base name. For a prefix p
            ' and a row named "Reserves-Closing", the element is p:Reserves.
            strPrefix = CStr(dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("Prefix"))
            ' When intNatureOfReport is 0, elements for which ISConsolidated returns True are
            ' skipped for both years.
            If intNatureOfReport = 0 And ISConsolidated(strStartElementName) = True Then GoTo NextRecord
            ' Abstract is compared with the exact string "true". Abstract elements skip both the
            ' current-year and previous-year parts.
            If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("Abstract") <> "true" Then

                ' Elements listed in dtMandatory are written even when both amounts are zero.
                If dtMandatory.Select("ElementName='" & strStartElementName & "'").Length > 0 Then
                    ' A mandatory element can still be turned off by the string rule or by a
                    ' per-table override below.
                    blnWriteElement = True
                End If

                ' String elements are never forced. They are written only when their own value is
                ' non-empty and not "0".
                If blnTagName = True Then
                    blnWriteElement = False
                ElseIf Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) <> 0 Or Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) <> 0 Then
                    blnWriteElement = True
                ElseIf strOpenCloseElementName.EndsWith("-Closing") = True Then
                    ' A closing row whose own amounts are both zero is still written when the same
                    ' table has the matching "-Opening" row with a positive previous-year amount.
                    ' For example, "Reserves-Closing" with 0 and 0 is written when
                    ' "Reserves-Opening" has PYAmount 100. An opening amount that is negative does
                    ' not count.
                    If dtTable.Select("ElementName='" & strStartElementName & "-Opening'").Length > 0 Then
                        ' Only the first matching opening row is read, and a null amount there
                        ' counts as 0.
                        If Val(IIf(IsDBNull(dtTable.Select("ElementName='" & strStartElementName & "-Opening'")(0)("PYAmount")), 0, dtTable.Select("ElementName='" & strStartElementName & "-Opening'")(0)("PYAmount"))) > 0 Then
                            blnWriteElement = True
                        End If
                    End If
                End If

                ' These per-table overrides run after the general rules, so they win. The listed
                ' elements are always written or never written whatever their amounts.
                Select Case strTableName
                    Case "AdditionalDetailsBalanceSheet"
                        Select Case strStartElementName
                            ' A False here stops only zero or empty values. A nonzero amount still
                            ' takes the numeric branch, and other non-empty text still takes the
                            ' third branch, because neither of those branches tests
                            ' blnWriteElement.
                            Case "IfYesWhetherCompanyHasFiledComplianceReportWithCentralGovernment", "SRNOfFormA", "IfYesChooseProductsIndustriesCoveredUnderCostAudit", "IfYesSRNOfForm1"
                                blnWriteElement = False
                            Case "UnclaimedShareApplicationRefundMoney", "UnclaimedMaturedDebentures", "UnclaimedMaturedDeposits", "InterestUnclaimedAmount", _
                              "ShareApplicationMoneyReceivedDuringYear", "ShareApplicationMoneyPaidDuringYear", "AmountOfShareApplicationMoneyReceivedBackDuringYear", _
                              "AmountOfShareApplicationMoneyRepaidReturnedBackDuringYear", "NumberOfPersonShareApplicationMoneyPaidDuringYear", "NumberOfPersonShareApplicationMoneyReceivedDuringYear", _
                              "NumberOfPersonShareApplicationMoneyPaidAsAtEndOfYear", "NumberOfPersonShareApplicationMoneyReceivedAsAtEndOfYear"
                                ' These elements are also written when a year's value is zero or
                                ' empty. The duplicate check, the first-year rule and the
                                ' current-year-only tables still apply.
                                blnWriteElement = True
                            ' Any other element of this table keeps what the general rules
                            ' decided.
                            Case Else
                        End Select
                    Case "BalanceSheetFY12"
                        Select Case strStartElementName
                            ' These two balance-sheet lines are written even when a year's amount
                            ' is zero or empty.
                            Case "IntangibleAssets", "TradeReceivables"
                                blnWriteElement = True
                            ' MinorityInterest is forced only when intNatureOfReport is 1.
                            Case "MinorityInterest"
                                ' For any other intNatureOfReport value, blnWriteElement keeps
                                ' what the general rules gave it, including a True from
                                ' dtMandatory.
                                If intNatureOfReport = 1 Then
                                    blnWriteElement = True
                                End If
                            Case Else
                        End Select
                    Case "IncomeStatementMain"
                        Select Case strStartElementName
                            ' Both revenue lines are written even when a year's amount is zero or
                            ' empty.
                            Case "RevenueFromSaleOfProducts", "RevenueFromSaleOfServices"
                                blnWriteElement = True
                            ' ProfitLossOfMinorityInterest is forced only when intNatureOfReport
                            ' is 1.
                            Case "ProfitLossOfMinorityInterest"
                                If intNatureOfReport = 1 Then
                                    blnWriteElement = True
                                End If
                            Case Else
                        End Select
                    Case "NotesRelatedParty"
                        Select Case strStartElementName
                            ' This stops only zero or empty values of this element. Non-empty text
                            ' still reaches the branches that do not test blnWriteElement.
                            Case "SectionUnderWhichCompanyIsSubsidiary"
                                blnWriteElement = False
                            Case Else
                        End Select
                    Case "NotesSubclassificationFY12"
                        Select Case strStartElementName
                            ' These two liability lines are written even when a year's amount is
                            ' zero or empty.
                            Case "ApplicationMoneyReceivedForAllotmentOfSecuritiesAndDueForRefundAndInterestAccruedThereon", "CurrentLiabilitiesPortionOfShareApplicationMoneyPendingAllotment"
                                blnWriteElement = True
                            Case Else
                                'Do nothing
                        End Select
                End Select

                ' Under the direct cash-flow method these two profit elements are skipped for both
                ' years, because NextRecord also bypasses the previous-year part.
                If frmCompanyIndex.cboCashFlowStatement.Text = "Direct Method" Then
                    ' This test runs after the per-table overrides, so it also beats a forced
                    ' write. It reads the combo box on frmCompanyIndex, whose text must be exactly
                    ' "Direct Method" for the skip to happen.
                    If strStartElementName = "ProfitBeforeExtraordinaryItemsAndTax" Or strStartElementName = "ProfitBeforePriorPeriodItemsExceptionalItemsExtraordinaryItemsAndTax" Then
                        GoTo NextRecord
                    End If
                End If

                ' For string elements, the current-year value is written only when it is neither
                ' empty nor "0". Val is not used, so a value such as "0.0" is written.
                If blnTagName = True Then
                    If IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")).ToString <> "" And IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")).ToString <> "0" Then
                        ' The tag number is taken before the context and the duplicate check, so a
                        ' skipped duplicate on this path also leaves a gap in the TAG numbers.
                        lnTAG = lnTAG + 1
                        strValue = ""
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            ' Contexts are named by a letter and the last four characters of the
                            ' year string. A duration in a year ending 2013 is "D2013" and an
                            ' instant is "I2013". strValue must match the id passed to
                            ' CreateContextReferenceCYPY.
                            Call CreateContextReferenceCYPY("D", VB.Right(strFY, 4), textWriter)
                            strValue = "D" & VB.Right(strFY, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            ' In the current year, opening and brought-forward rows are dated at
                            ' the previous year's instant.
                            If (strOpenCloseElementName.EndsWith("-Opening")) Or (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                'Must Be Data In Balance Sheet CY
                                If chkFirstYearOfFiling.Checked = True Then
                                    ' A first-year filing has no prior balance, so the whole row
                                    ' is skipped, including its previous-year part.
                                    GoTo NextRecord
                                End If
                                CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                strValue = "I" & VB.Right(strPreviousYear, 4)
                            ElseIf (strOpenCloseElementName.EndsWith("-Closing")) Or (strOpenCloseElementName.EndsWith("-Carried to Balance Sheet")) Then
                                ' Closing, carried-forward and plain instant rows are dated at the
                                ' current year's instant.
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            Else
                                ' A string row without a period suffix is dated at the current
                                ' year's instant, in the same way as a closing row.
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            End If
                        End If
                        ' The duplicate check keys on element name plus context. Suffixes are
                        ' stripped, so a current-year "-Opening" row and a previous-year
                        ' "-Closing" row of the same item both resolve to one element in the
                        ' previous-year instant context. Rows are read in ID order, so the first
                        ' of them is written and the later one is dropped. dtElementTaging is not
                        ' local to this method, so elements recorded by earlier schedules are also
                        ' skipped here.
                        If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                            ' Suffixed rows of one item all write the same element name. They
                            ' differ only in context.
                            textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                            blnStartElement = True
                            ' The id is "TAG" followed by the counter. For example, it is TAG57
                            ' when lnTAG has just become 57.
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            ' String facts get no decimals or unitRef attribute, only the id and
                            ' the context.
                            If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)

                            ' String values are passed through ReplaceSpecialCharacter and trimmed
                            ' before writing.
                            textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))).Trim))

                            ' If writing the value fails, control reaches L with blnStartElement
                            ' still True. L then closes the element, and no record is added for
                            ' it.
                            textWriter.WriteEndElement()
                            blnStartElement = False

                            ' Recording the element here is what stops the same element and
                            ' context from being written again later.
                            drElementTaging = dtElementTaging.NewRow
                            drElementTaging("ElementName") = strStartElementName
                            drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                            drElementTaging("ContextRefence") = strValue
                            drElementTaging("CompanyID") = intCompanyID
                            dtElementTaging.Rows.Add(drElementTaging)
                        End If
                    End If
                Else
                    ' Val reads only the leading number. A date such as "2013-03-31" gives 2013
                    ' and takes this branch, while "Yes" gives 0 and falls through to the later
                    ' branches.
                    If Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) <> 0 Then
                        ' An empty date for this element jumps to Prefix. That skips the current
                        ' year but still tries the previous year.
                        If strStartElementName = "DateOfRedemptionOnPrivatePlacementOfPreferenceShare" And _
                                dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "xbrli:dateItemType" Then
                            If IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")) = "" Then
                                GoTo Prefix
                            End If
                        End If

                        ' The tag number is taken before the duplicate check, whether or not an
                        ' element is then written.
                        lnTAG = lnTAG + 1
                        ' strValue is cleared so that a context from an earlier fact cannot carry
                        ' over when the period type matches neither case.
                        strValue = ""
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            ' The context helper is called before the duplicate check, so it runs
                            ' even when this fact then turns out to be a duplicate and is skipped.
                            Call CreateContextReferenceCYPY("D", VB.Right(strFY, 4), textWriter)
                            strValue = "D" & VB.Right(strFY, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            If (strOpenCloseElementName.EndsWith("-Opening")) Or _
                                    (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                'Must Be Data In Balance Sheet CY
                                If chkFirstYearOfFiling.Checked = True Then
                                    GoTo NextRecord
                                End If
                                ' With strFY ending 2013 and strPreviousYear ending 2012, a
                                ' current-year "Reserves-Opening" value of 800 is written in
                                ' I2012, and "Reserves-Closing" in I2013.
                                CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                strValue = "I" & VB.Right(strPreviousYear, 4)
                            ElseIf (strOpenCloseElementName.EndsWith("-Closing")) Or (strOpenCloseElementName.EndsWith("-Carried to Balance Sheet")) Then
                                'opening balance = closing balance (PY)
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            Else
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            End If
                        End If

                        ' lnTAG has already been incremented, so a duplicate skipped here leaves a
                        ' gap in the TAG numbers. Ids still never repeat, because lnTAG is passed
                        ' by reference and only ever increases across schedules.
                        If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                            textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                            blnStartElement = True
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            ' Decimals depend on the data type. Monetary and share values use the
                            ' caller's strDecimals, percentages use 4, decimal and pure values use
                            ' 2, and per-share values use INF. Dates, booleans, strings and text
                            ' blocks get no decimals attribute.
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                Case "xbrli:monetaryItemType"
                                    ' Monetary facts take their decimals from the caller, so all
                                    ' monetary facts in one schedule carry the same decimals
                                    ' value.
                                    textWriter.WriteAttributeString("decimals", strDecimals)


                                Case "num:percentItemType"
                                    ' Percent values are divided by 100 when written, and 4
                                    ' decimals of the fraction keep two decimals of the stored
                                    ' percentage. A stored 25 is written as 0.25.
                                    textWriter.WriteAttributeString("decimals", "4")

                                Case "xbrli:decimalItemType", "xbrli:pureItemType"
                                    ' Decimal and pure facts both get 2 decimals. Pure values are
                                    ' also divided by 100 when written.
                                    textWriter.WriteAttributeString("decimals", "2")

                                Case "num:perShareItemType"
                                    ' Per-share facts are declared exact with INF, whatever the
                                    ' stored precision.
                                    textWriter.WriteAttributeString("decimals", "INF")

                                Case "xbrli:sharesItemType"
                                    ' Share counts use the same caller-supplied decimals as
                                    ' monetary amounts.
                                    textWriter.WriteAttributeString("decimals", strDecimals)

                            End Select
                            If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                ' unitRef is written inside the same case, just before the value,
                                ' because XmlTextWriter rejects attributes once element content
                                ' has been written. Every attribute therefore has to be written
                                ' before WriteString.
                                Case "xbrli:monetaryItemType"
                                    ' Monetary amounts are passed through ConvertToActualAmount
                                    ' with strCompanyLevelsOfRounding before writing, and use unit
                                    ' INR.
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    ' Val reads only the leading number of the stored text, so
                                    ' amounts must be kept without group separators. "1500" gives
                                    ' 1500, but "1,500" gives 1 because Val stops at the comma.
                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))))

                                Case "xbrli:decimalItemType"
                                    ' Decimal items are also written with unit INR.
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    ' Val returns a Double, which is turned into text when it is
                                    ' passed to WriteString. No rounding conversion is applied to
                                    ' decimal items.
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                Case "num:perShareItemType"
                                    ' Per-share values are written as Val of the stored text,
                                    ' without ConvertToActualAmount.
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    ' Percentages are stored as whole numbers and written as
                                    ' fractions, so 12.5 becomes 0.125 in the Pure unit.
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) * 0.01)

                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    ' Pure values are scaled like percentages. A stored 50 is
                                    ' written as 0.5 with decimals 2.
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) * 0.01)

                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    ' Share counts are written as Val of the stored text, unscaled
                                    ' and without ConvertToActualAmount.
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                Case "xbrli:dateItemType"
                                    ' A date reaches this branch only when Val of its text is
                                    ' nonzero. For example, "31/03/2013" gives 31 and "2013-03-31"
                                    ' gives 2013. Text that the current culture cannot read as a
                                    ' date makes CDate raise an error, and the schedule ends at L.
                                    If IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")) <> "" Then
                                        ' Dates are parsed with CDate under the current culture
                                        ' and written as yyyy-MM-dd. An empty date leaves the
                                        ' element empty.
                                        textWriter.WriteString(CDate(CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))).ToString("yyyy-MM-dd"))
                                    End If

                                Case "xbrli:booleanItemType"
                                    ' strElse holds the literal text written for the boolean.
                                    Dim strElse As String
                                    ' The value is upper-cased before comparison. Anything other
                                    ' than TRUE, 1, YES or Y, including an empty value, writes
                                    ' "false".
                                    Select Case UCase(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))

                                        ' A stored "1" gives Val 1, so it reaches this case and
                                        ' writes "true". A stored "0" never reaches this branch.
                                        ' "Yes" has no leading number and is handled by the third
                                        ' branch.
                                        Case "TRUE", "1", "YES", "Y", "True", "Yes"
                                            strElse = "true"
                                        Case Else
                                            strElse = "false"

                                    End Select
                                    textWriter.WriteString(strElse)


                                ' A text block reaches this numeric branch only when its stored
                                ' text begins with a nonzero number. RTF, which starts with "{\",
                                ' gives Val 0 and goes to a later branch.
                                Case "nonnum:textBlockItemType"

                                    ' For text blocks, the form-level rDisclosure box is loaded
                                    ' first, using the same RTF-or-text test as above.
                                    Dim wbObj As New System.Windows.Forms.WebBrowser

                                    If CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))).ToString.StartsWith("{\") Then
                                        ' Plain text loaded through Text is still read back
                                        ' through Rtf below, so both converters always receive
                                        ' RTF.
                                        rDisclosure.Rtf = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                                    Else
                                        rDisclosure.Text = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                                    End If

                                    ' A disclosure with blank text is written as an empty element,
                                    ' because the start tag is already open.
                                    If rDisclosure.Text.Trim <> "" Then

                                        ' The fallback below runs only when ConvertToHTMLFile
                                        ' returns blank.
                                        If ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                            ' The fallback sets Converter.rtf, saves
                                            ' Converter.html to a file, opens that file in a
                                            ' hidden browser and writes the browser's
                                            ' DocumentText.
                                            Dim Converter As New RTFtoHTML

                                            Converter.rtf = rDisclosure.Rtf
                                            ' WriteAllText does not create folders, so a Temp
                                            ' folder must exist under the startup path.
                                            ' lnDisclosure keeps each fallback file name distinct
                                            ' within a run.
                                            IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", Converter.html)

                                            wbObj.Visible = False
                                            ' The path must match the file written just above.
                                            ' Both use the same lnDisclosure value because the
                                            ' counter advances only after the write.
                                            wbObj.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure & ".htm")
                                            ' This waits until the hidden browser finishes loading
                                            ' the file. DoEvents lets other form events run while
                                            ' it waits.
                                            While wbObj.ReadyState <> WebBrowserReadyState.Complete
                                                Application.DoEvents()
                                            End While
                                            ' WriteString escapes <, > and &, so the HTML is
                                            ' stored as escaped text inside the element.
                                            textWriter.WriteString(wbObj.DocumentText)

                                            ' The counter advances only after a fallback file has
                                            ' been written and read. The next fallback therefore
                                            ' writes to a new file name.
                                            lnDisclosure = lnDisclosure + 1
                                            wbObj.Stop()
                                            wbObj.Dispose()
                                        Else
                                            ' The primary converter's output is passed through
                                            ' CleanHtml before it is written.
                                            textWriter.WriteString(CleanHtml(ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim))

                                        End If

                                    End If
                                    ' A browser is created for every text block, even when no
                                    ' fallback is needed, and it is disposed here.
                                    wbObj.Dispose()

                                Case Else
                                    ' Other types that reach this numeric branch are written
                                    ' through ReplaceSpecialCharacter without the Trim used on the
                                    ' string path.
                                    textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))))

                            End Select
                            textWriter.WriteEndElement()
                            blnStartElement = False
                            drElementTaging = dtElementTaging.NewRow
                            drElementTaging("ElementName") = strStartElementName
                            drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                            drElementTaging("ContextRefence") = strValue
                            drElementTaging("CompanyID") = intCompanyID
                            drElementTaging("TableName") = strTableName
                            dtElementTaging.Rows.Add(drElementTaging)
                        End If
                    ElseIf blnWriteElement = True Then
                        ' This branch handles a zero or empty current-year value that
                        ' blnWriteElement still wants written. Examples are a mandatory element,
                        ' or the zero year of a row whose other year is nonzero.
                        strValue = ""
                        ' This first pass calls CreateContextReferenceCYPY with the same arguments
                        ' as the pass below, so the helper runs twice for each fact written from
                        ' this branch. The first-year skip of opening rows also happens here,
                        ' before any tag number is taken.
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            Call CreateContextReferenceCYPY("D", VB.Right(strFY, 4), textWriter)
                            strValue = "D" & VB.Right(strFY, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            If (strOpenCloseElementName.EndsWith("-Opening")) Or _
                                    (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                'Must Be Data In Balance Sheet CY
                                If chkFirstYearOfFiling.Checked = True Then
                                    ' This first-year check skips the row before any tag number is
                                    ' consumed.
                                    GoTo NextRecord
                                End If
                                CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                strValue = "I" & VB.Right(strPreviousYear, 4)
                            ElseIf (strOpenCloseElementName.EndsWith("-Closing")) Or (strOpenCloseElementName.EndsWith("-Carried to Balance Sheet")) Then
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            Else
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            End If
                        End If

                        If blnWriteElement = True Then
                            ' An empty redemption date moves on to the previous year without
                            ' writing a fact and without taking a tag number.
                            If strStartElementName = "DateOfRedemptionOnPrivatePlacementOfPreferenceShare" And _
                                           dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "xbrli:dateItemType" Then
                                If IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")) = "" Then
                                    GoTo Prefix
                                End If
                            End If

                            ' The context is worked out again from scratch here, and it is this
                            ' second strValue that the element uses.
                            lnTAG = lnTAG + 1
                            strValue = ""
                            If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                                Call CreateContextReferenceCYPY("D", VB.Right(strFY, 4), textWriter)
                                strValue = "D" & VB.Right(strFY, 4)
                            ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                                If (strOpenCloseElementName.EndsWith("-Opening")) Or _
                                        (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                    'Must Be Data In Balance Sheet CY
                                    If chkFirstYearOfFiling.Checked = True Then
                                        GoTo NextRecord
                                    End If
                                    CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                    strValue = "I" & VB.Right(strPreviousYear, 4)
                                ElseIf (strOpenCloseElementName.EndsWith("-Closing")) Or (strOpenCloseElementName.EndsWith("-Carried to Balance Sheet")) Then
                                    'opening balance = closing balance (PY)
                                    CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                    strValue = "I" & VB.Right(strFY, 4)
                                Else
                                    CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                    strValue = "I" & VB.Right(strFY, 4)
                                End If
                            End If

                            If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                                textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                                blnStartElement = True
                                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                    ' Forced zero facts get the same decimals as nonzero facts of
                                    ' their type.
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
                                If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)
                                Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                    Case "xbrli:monetaryItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        ' An empty or zero monetary amount passes 0 to
                                        ' ConvertToActualAmount along with the rounding level, and
                                        ' that result is written.
                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))))
                                    Case "xbrli:decimalItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                    Case "num:perShareItemType"
                                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                    Case "num:percentItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        ' An empty forced percentage is Val of an empty string, 0,
                                        ' times 0.01, so 0 is written.
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) * 0.01)

                                    Case "xbrli:pureItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) * 0.01)

                                    Case "xbrli:sharesItemType"
                                        textWriter.WriteAttributeString("unitRef", "Shares")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                    Case "xbrli:dateItemType"
                                        ' An empty forced date writes an empty element, because
                                        ' the start tag is already open when this test runs.
                                        If IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")) <> "" Then
                                            ' A null value makes the test above fail, so CStr here
                                            ' reads a value that is not null.
                                            textWriter.WriteString(CDate(CStr(dtTable.Rows(i)("CYAmount"))).ToString("yyyy-MM-dd"))
                                        End If

                                    Case "xbrli:booleanItemType"
                                        Dim strElse As String
                                        ' An empty forced boolean falls to Case Else and writes
                                        ' "false".
                                        Select Case UCase(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))

                                            Case "TRUE", "1", "YES", "Y", "Yes", "True"
                                                strElse = "true"
                                            Case Else
                                                strElse = "false"

                                        End Select
                                        textWriter.WriteString(strElse)


                                    ' A forced text block with an empty value leaves rDisclosure
                                    ' with no text, so the element is closed empty.
                                    Case "nonnum:textBlockItemType"

                                        Dim wbObj As New System.Windows.Forms.WebBrowser

                                        If CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))).ToString.StartsWith("{\") Then
                                            rDisclosure.Rtf = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                                        Else
                                            rDisclosure.Text = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                                        End If

                                        If rDisclosure.Text.Trim <> "" Then

                                            If ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                Dim Converter As New RTFtoHTML

                                                Converter.rtf = rDisclosure.Rtf
                                                IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", Converter.html)

                                                wbObj.Visible = False
                                                wbObj.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure & ".htm")
                                                While wbObj.ReadyState <> WebBrowserReadyState.Complete
                                                    Application.DoEvents()
                                                End While
                                                textWriter.WriteString(wbObj.DocumentText)
                                                lnDisclosure = lnDisclosure + 1
                                                wbObj.Stop()
                                                wbObj.Dispose()
                                            Else
                                                textWriter.WriteString(CleanHtml(ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                            End If

                                        End If
                                        wbObj.Dispose()

                                    Case Else
                                        ' Other forced types are written through
                                        ' ReplaceSpecialCharacter without trimming.
                                        textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))))
                                End Select
                                textWriter.WriteEndElement()
                                blnStartElement = False
                                drElementTaging = dtElementTaging.NewRow
                                drElementTaging("ElementName") = strStartElementName
                                drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                                drElementTaging("ContextRefence") = strValue
                                drElementTaging("CompanyID") = intCompanyID
                                drElementTaging("TableName") = strTableName
                                dtElementTaging.Rows.Add(drElementTaging)
                            End If

                        End If

                    ElseIf IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")).ToString <> "" And IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")).ToString <> "0" Then
                        ' A disclosure whose current-year plain text is empty is skipped, checked
                        ' through rtCY after any RTF is parsed. The previous-year part is still
                        ' processed.
                        If blnDisclosure = True And rtCY.Text = "" Then GoTo Prefix

                        ' This third branch takes text that is neither empty nor "0" and has no
                        ' nonzero leading number. Examples are "Yes", or "0.00" when
                        ' blnWriteElement is False. In that case the type decides whether anything
                        ' is written.
                        Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                            ' Monetary, percent and decimal elements whose current-year value has
                            ' no numeric value are not written here. Processing goes on to the
                            ' previous-year part.
                            Case "xbrli:monetaryItemType", "num:percentItemType", "xbrli:decimalItemType"
                                GoTo Prefix

                        End Select
                        If strStartElementName = "DateOfRedemptionOnPrivatePlacementOfPreferenceShare" And _
                                      dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "xbrli:dateItemType" Then
                            If IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")) = "" Then
                                GoTo Prefix
                            End If
                        End If

                        ' The tag number is taken only after every skip in this branch has been
                        ' passed, so these skips leave no gap.
                        lnTAG = lnTAG + 1
                        strValue = ""
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            Call CreateContextReferenceCYPY("D", VB.Right(strFY, 4), textWriter)
                            strValue = "D" & VB.Right(strFY, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            If (strOpenCloseElementName.EndsWith("-Opening")) Or _
                                    (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                'Must Be Data In Balance Sheet CY
                                If chkFirstYearOfFiling.Checked = True Then
                                    GoTo NextRecord
                                End If
                                ' Current-year opening rows in this branch also use the previous
                                ' year's instant. With strPreviousYear ending 2012, that is I2012.
                                CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                strValue = "I" & VB.Right(strPreviousYear, 4)
                            ElseIf (strOpenCloseElementName.EndsWith("-Closing")) Or (strOpenCloseElementName.EndsWith("-Carried to Balance Sheet")) Then
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            Else
                                CreateContextReferenceCYPY("I", VB.Right(strFY, 4), textWriter)
                                strValue = "I" & VB.Right(strFY, 4)
                            End If
                        End If

                        ' A duplicate found here still leaves a gap in the TAG numbers, because
                        ' lnTAG was raised just above.
                        If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                            textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                            blnStartElement = True
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            ' Only per-share and share items reach this point with a decimals
                            ' attribute. Monetary, percent and decimal types left this branch at
                            ' the Select above.
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))
                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("decimals", "INF")

                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("decimals", strDecimals)

                            End Select
                            If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                Case "xbrli:monetaryItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))))

                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) * 0.01)

                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))) * 0.01)

                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))))

                                ' A date such as "Mar 31 2013" has no leading number and lands
                                ' here. CDate parses it under the current culture.
                                Case "xbrli:dateItemType"
                                    If IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")) <> "" Then
                                        textWriter.WriteString(CDate(CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))).ToString("yyyy-MM-dd"))
                                    End If

                                ' Text blocks that are not forced normally arrive in this branch,
                                ' because RTF text starts with "{" and Val gives 0.
                                Case "nonnum:textBlockItemType"

                                    Dim wbObj As New System.Windows.Forms.WebBrowser

                                    If CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount"))).ToString.StartsWith("{\") Then
                                        rDisclosure.Rtf = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                                    Else
                                        rDisclosure.Text = CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))
                                    End If

                                    ' The outer test on rtCY skips only text that is exactly
                                    ' empty. Text made only of whitespace passes that test, fails
                                    ' this one, and is written as an empty element.
                                    If rDisclosure.Text.Trim <> "" Then

                                        If ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                            Dim Converter As New RTFtoHTML

                                            Converter.rtf = rDisclosure.Rtf
                                            IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", Converter.html)

                                            wbObj.Visible = False
                                            wbObj.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure & ".htm")
                                            While wbObj.ReadyState <> WebBrowserReadyState.Complete
                                                Application.DoEvents()
                                            End While
                                            textWriter.WriteString(wbObj.DocumentText)
                                            lnDisclosure = lnDisclosure + 1
                                            wbObj.Stop()
                                            wbObj.Dispose()
                                        Else
                                            textWriter.WriteString(CleanHtml(ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                        End If

                                    End If
                                    wbObj.Dispose()

                                Case "xbrli:booleanItemType"
                                    Dim strElse As String
                                    Select Case UCase(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))

                                        ' Unlike the earlier boolean cases, this list is checked
                                        ' after upper-casing only, which covers the same inputs.
                                        Case "TRUE", "1", "YES", "Y"
                                            strElse = "true"
                                        Case Else
                                            strElse = "false"

                                    End Select
                                    textWriter.WriteString(strElse)

                                Case Else
                                    ' Other types are written through ReplaceSpecialCharacter
                                    ' without trimming.
                                    textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("CYAmount")), "", dtTable.Rows(i)("CYAmount")))))
                            End Select
                            textWriter.WriteEndElement()
                            blnStartElement = False
                            drElementTaging = dtElementTaging.NewRow
                            drElementTaging("ElementName") = strStartElementName
                            drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                            drElementTaging("ContextRefence") = strValue
                            drElementTaging("CompanyID") = intCompanyID
                            drElementTaging("TableName") = strTableName
                            dtElementTaging.Rows.Add(drElementTaging)
                        End If

                    End If

                End If

                ' if firstYear = true than nextRecord
Prefix:
                ' Processing of the current year ends here. A first-year filing writes no
                ' previous-year values at all.
                If chkFirstYearOfFiling.Checked = True Then GoTo NextRecord

                ' These tables are written for the current year only.
                If strTableName = "NotesConsolidatedFinancialStatementsFY12" Or _
                        strTableName = "DisclosuresAuditorsReport" Or strTableName = "DisclosuresDirectorReport" Or _
                        strTableName = "NotesFinancialReportingofInterestsinJointVenturesFY12" Or strTableName = "NotesAmalgamationFY12" Then
                    ' These tables skip the previous-year part even for mandatory or forced
                    ' elements.
                    GoTo NextRecord
                End If
                ' For Tag Name
                If blnTagName = True Then
                    ' DBNull converts to an empty string here, so a null previous-year value is
                    ' skipped without an IsDBNull test.
                    If dtTable.Rows(i)("PYAmount").ToString <> "" And dtTable.Rows(i)("PYAmount").ToString <> "0" Then
                        ' The previous-year string is tested on its raw text, so "0" is skipped. "
                        ' 0" is written, and it is trimmed to "0" when written.
                        lnTAG = lnTAG + 1
                        strValue = ""
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            ' Previous-year durations use the last four characters of
                            ' strPreviousYear.
                            Call CreateContextReferenceCYPY("D", VB.Right(strPreviousYear, 4), textWriter)
                            strValue = "D" & VB.Right(strPreviousYear, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            ' Previous-year string instants always use the previous year's
                            ' instant, with no shift for opening rows.
                            Call CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                            strValue = "I" & VB.Right(strPreviousYear, 4)
                        End If

                        ' With strPreviousYear ending 2012, a previous-year closing string in
                        ' I2012 is skipped if the current-year opening row of the same item has
                        ' already written that element in that context.
                        If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                            textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                            blnStartElement = True
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)

                            If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)

                            textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))).Trim))

                            textWriter.WriteEndElement()
                            blnStartElement = False

                            drElementTaging = dtElementTaging.NewRow
                            drElementTaging("ElementName") = strStartElementName
                            drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                            drElementTaging("ContextRefence") = strValue
                            drElementTaging("CompanyID") = intCompanyID
                            drElementTaging("TableName") = strTableName
                            dtElementTaging.Rows.Add(drElementTaging)
                        End If
                    End If
                Else
                    ' This path uses the same Val rule as the current year: the branch is taken
                    ' only when the leading number is nonzero.
                    If Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) <> 0 Then
                        If strStartElementName = "DateOfRedemptionOnPrivatePlacementOfPreferenceShare" And _
                              dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "xbrli:dateItemType" Then
                            ' An empty date here skips the rest of the row, because no later part
                            ' remains.
                            If IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")) = "" Then
                                GoTo NextRecord
                            End If
                        End If

                        ' The tag number is taken after the redemption-date skip, so that skip
                        ' leaves no gap.
                        lnTAG = lnTAG + 1
                        strValue = ""
                        ' With strPreviousYear ending 2012, a previous-year duration fact is
                        ' D2012.
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            Call CreateContextReferenceCYPY("D", VB.Right(strPreviousYear, 4), textWriter)
                            strValue = "D" & VB.Right(strPreviousYear, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            If (strOpenCloseElementName.EndsWith("-Opening")) Or _
                                    (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                ' A previous-year opening balance is dated one year before the
                                ' previous year. If strPreviousYear ends in 2012, Right gives
                                ' "2012", the subtraction turns it into the number 2011, and the
                                ' context becomes I2011. The last four characters must therefore
                                ' be digits, or the conversion raises an error that is handled at
                                ' L.
                                Call CreateContextReferenceCYPY("I", Val(VB.Right(strPreviousYear, 4) - 1).ToString, textWriter)
                                strValue = "I" & Val(VB.Right(strPreviousYear, 4) - 1).ToString
                            Else
                                ' Closing, carried-forward and plain rows take the previous year's
                                ' own instant in the previous-year part. With strPreviousYear
                                ' ending 2012, that is I2012.
                                Call CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                strValue = "I" & VB.Right(strPreviousYear, 4)
                            End If
                        End If
                        If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                            textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                            blnStartElement = True
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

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
                            If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                Case "xbrli:monetaryItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    ' Previous-year amounts go through the same rounding
                                    ' conversion, with the same strCompanyLevelsOfRounding, as
                                    ' current-year amounts.
                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))))
                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) * 0.01)

                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) * 0.01)

                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                Case "xbrli:dateItemType"
                                    If IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")) <> "" Then
                                        textWriter.WriteString(CDate(CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))).ToString("yyyy-MM-dd"))
                                    End If

                                Case "xbrli:booleanItemType"
                                    Dim strElse As String
                                    Select Case UCase(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))

                                        Case "TRUE", "1", "YES", "Y"
                                            strElse = "true"
                                        Case Else
                                            strElse = "false"

                                    End Select
                                    textWriter.WriteString(strElse)


                                ' Types with no case of their own here are written through
                                ' ReplaceSpecialCharacter without trimming.
                                Case Else
                                    textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))))
                            End Select
                            textWriter.WriteEndElement()
                            blnStartElement = False
                            drElementTaging = dtElementTaging.NewRow
                            drElementTaging("ElementName") = strStartElementName
                            drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                            drElementTaging("ContextRefence") = strValue
                            drElementTaging("CompanyID") = intCompanyID
                            drElementTaging("TableName") = strTableName
                            dtElementTaging.Rows.Add(drElementTaging)
                        End If
                    ElseIf blnWriteElement = True Then
                        ' The zero or empty previous-year value of a row marked for writing comes
                        ' here. For example, PY 0 beside CY 500 is written as a zero fact.
                        strValue = ""
                        ' As in the current year, the context is computed here and then recomputed
                        ' below. The element uses the value from below.
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            Call CreateContextReferenceCYPY("D", VB.Right(strPreviousYear, 4), textWriter)
                            strValue = "D" & VB.Right(strPreviousYear, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            If (strOpenCloseElementName.EndsWith("-Opening")) Or _
                                    (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                Call CreateContextReferenceCYPY("I", Val(VB.Right(strPreviousYear, 4) - 1).ToString, textWriter)
                                strValue = "I" & Val(VB.Right(strPreviousYear, 4) - 1).ToString
                            Else
                                Call CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                strValue = "I" & VB.Right(strPreviousYear, 4)
                            End If
                        End If

                        ' From here on, the previous-year value is written even when it is zero or
                        ' non-numeric.
                        blnWriteElement = True
                        If blnWriteElement = True Then

                            ' An empty redemption date ends the row here, because the previous
                            ' year is the last part of it.
                            If strStartElementName = "DateOfRedemptionOnPrivatePlacementOfPreferenceShare" And _
                                dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "xbrli:dateItemType" Then
                                If IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")) = "" Then
                                    GoTo NextRecord
                                End If
                            End If

                            lnTAG = lnTAG + 1
                            strValue = ""
                            If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                                Call CreateContextReferenceCYPY("D", VB.Right(strPreviousYear, 4), textWriter)
                                strValue = "D" & VB.Right(strPreviousYear, 4)
                            ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                                If (strOpenCloseElementName.EndsWith("-Opening")) Or _
                                        (strOpenCloseElementName.EndsWith("-Brought Forward")) Then
                                    ' The opening row shifts back one year here too. With a year
                                    ' ending 2012 the context is I2011.
                                    Call CreateContextReferenceCYPY("I", Val(VB.Right(strPreviousYear, 4) - 1).ToString, textWriter)
                                    strValue = "I" & Val(VB.Right(strPreviousYear, 4) - 1).ToString
                                Else
                                    Call CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                                    strValue = "I" & VB.Right(strPreviousYear, 4)
                                End If
                            End If
                            If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                                textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                                blnStartElement = True
                                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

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
                                If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)
                                Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                    Case "xbrli:monetaryItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        ' A forced previous-year monetary value of 0 is converted
                                        ' and written like any other amount.
                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))))

                                    Case "xbrli:decimalItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                    Case "num:perShareItemType"
                                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                    Case "num:percentItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) * 0.01)

                                    Case "xbrli:pureItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) * 0.01)

                                    Case "xbrli:sharesItemType"
                                        textWriter.WriteAttributeString("unitRef", "Shares")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                    Case "xbrli:dateItemType"
                                        ' An empty forced date leaves the element empty, because
                                        ' its start tag is already open.
                                        If IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")) <> "" Then
                                            textWriter.WriteString(CDate(CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))).ToString("yyyy-MM-dd"))
                                        End If
                                    Case "xbrli:booleanItemType"

                                        Dim strElse As String

                                        Select Case UCase(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))

                                            Case "TRUE", "1", "YES", "Y"
                                                strElse = "true"
                                            Case Else
                                                strElse = "false"

                                        End Select
                                        textWriter.WriteString(strElse)

                                    ' A mandatory or forced disclosure with RTF previous-year text
                                    ' comes here, because RTF gives Val 0. An empty one is written
                                    ' as an empty element.
                                    Case "nonnum:textBlockItemType"

                                        Dim wbObj As New System.Windows.Forms.WebBrowser

                                        If CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))).ToString.StartsWith("{\") Then
                                            rDisclosure.Rtf = CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))
                                        Else
                                            rDisclosure.Text = CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))
                                        End If

                                        If rDisclosure.Text.Trim <> "" Then

                                            If ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                Dim Converter As New RTFtoHTML

                                                Converter.rtf = rDisclosure.Rtf
                                                ' Previous-year fallback files use the PY name and
                                                ' share the lnDisclosure counter with the
                                                ' current-year files.
                                                IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm", Converter.html)

                                                wbObj.Visible = False
                                                wbObj.Navigate(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure & ".htm")
                                                While wbObj.ReadyState <> WebBrowserReadyState.Complete
                                                    Application.DoEvents()
                                                End While
                                                textWriter.WriteString(wbObj.DocumentText)
                                                ' The same lnDisclosure counter numbers both the CY
                                                ' and the PY fallback files. The PY and CY prefixes
                                                ' in the file name keep the two sets apart.
                                                lnDisclosure = lnDisclosure + 1
                                                wbObj.Stop()
                                                wbObj.Dispose()
                                            Else
                                                textWriter.WriteString(CleanHtml(ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                            End If

                                        End If
                                        wbObj.Dispose()


                                    Case Else
                                        textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))))
                                End Select
                                textWriter.WriteEndElement()
                                blnStartElement = False
                                drElementTaging = dtElementTaging.NewRow
                                drElementTaging("ElementName") = strStartElementName
                                drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                                drElementTaging("ContextRefence") = strValue
                                drElementTaging("CompanyID") = intCompanyID
                                drElementTaging("TableName") = strTableName
                                dtElementTaging.Rows.Add(drElementTaging)
                            End If


                        End If

                    ElseIf dtTable.Rows(i).Item("PYAmount").ToString <> "" And dtTable.Rows(i).Item("PYAmount").ToString <> "0" Then
                        ' A disclosure whose previous-year plain text is empty is skipped.
                        If blnDisclosure = True And rtPY.Text = "" Then GoTo NextRecord

                        ' The previous-year third branch is reached only when blnWriteElement is
                        ' False and the text has no nonzero leading number, such as "No" or
                        ' "0.00".
                        Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                            ' Monetary, percent and decimal elements whose previous-year value has
                            ' no numeric value are not written.
                            Case "xbrli:monetaryItemType", "num:percentItemType", "xbrli:decimalItemType"
                                GoTo NextRecord
                            ' Other types go on to be written.
                            Case Else

                        End Select
                        If strStartElementName = "DateOfRedemptionOnPrivatePlacementOfPreferenceShare" And _
                                      dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType") = "xbrli:dateItemType" Then
                            If IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")) = "" Then
                                GoTo NextRecord
                            End If
                        End If
                        lnTAG = lnTAG + 1
                        strValue = ""
                        ' In this branch previous-year instants always use the previous year's
                        ' instant, without the opening shift.
                        If dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "duration" Then
                            'Must Be Data In Balance Sheet CY
                            Call CreateContextReferenceCYPY("D", VB.Right(strPreviousYear, 4), textWriter)
                            strValue = "D" & VB.Right(strPreviousYear, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0).Item("PeriodType") = "instant" Then
                            ' With strPreviousYear ending 2012, even an opening row is dated I2012
                            ' in this branch. The numeric branches would date it I2011.
                            Call CreateContextReferenceCYPY("I", VB.Right(strPreviousYear, 4), textWriter)
                            strValue = "I" & VB.Right(strPreviousYear, 4)
                        End If

                        If dtElementTaging.Select("ElementName ='" & strStartElementName & "' And ContextRefence ='" & strValue & "'").Length = 0 Then
                            textWriter.WriteStartElement(strPrefix & ":" & strStartElementName)
                            blnStartElement = True
                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            ' As in the current-year third branch, only per-share and share items
                            ' get decimals here.
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))
                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("decimals", "INF")

                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("decimals", strDecimals)

                            End Select
                            If strValue <> "" Then textWriter.WriteAttributeString("contextRef", strValue)
                            Select Case (dtTaxonomy.Select("ElementName='" & strStartElementName & "'")(0)("DataType"))

                                Case "xbrli:monetaryItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))))

                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) * 0.01)

                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))) * 0.01)

                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))))

                                Case "xbrli:dateItemType"
                                    If IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")) <> "" Then
                                        textWriter.WriteString(CDate(CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))).ToString("yyyy-MM-dd"))
                                    End If

                                Case "xbrli:booleanItemType"
                                    Dim strElse As String
                                    Select Case UCase(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))

                                        Case "TRUE", "1", "YES", "Y"
                                            strElse = "true"
                                        Case Else
                                            strElse = "false"

                                    End Select
                                    textWriter.WriteString(strElse)


                                ' Previous-year RTF disclosures that are not forced arrive here.
                                Case "nonnum:textBlockItemType"

                                    Dim wbObj As New System.Windows.Forms.WebBrowser

                                    If CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount"))).ToString.StartsWith("{\") Then
                                        rDisclosure.Rtf = CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))
                                    Else
                                        rDisclosure.Text = CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))
                                    End If

                                    ' Text made only of whitespace passes the rtPY test above,
                                    ' fails this one, and leaves the element empty.
                                    If rDisclosure.Text.Trim <> "" Then

                                        If ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                            Dim Converter As New RTFtoHTML

                                            Converter.rtf = rDisclosure.Rtf
                                            IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm", Converter.html)

                                            wbObj.Visible = False
                                            wbObj.Navigate(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure & ".htm")
                                            While wbObj.ReadyState <> WebBrowserReadyState.Complete
                                                Application.DoEvents()
                                            End While
                                            textWriter.WriteString(wbObj.DocumentText)
                                            lnDisclosure = lnDisclosure + 1
                                            wbObj.Stop()
                                            wbObj.Dispose()
                                        Else
                                            textWriter.WriteString(CleanHtml(ConvertToHtml.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                        End If

                                    End If
                                    wbObj.Dispose()


                                Case Else
                                    textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(i)("PYAmount")), "", dtTable.Rows(i)("PYAmount")))))
                            End Select
                            textWriter.WriteEndElement()
                            blnStartElement = False
                            drElementTaging = dtElementTaging.NewRow
                            drElementTaging("ElementName") = strStartElementName
                            drElementTaging("TAGName") = "TAG" & lnTAG.ToString
                            drElementTaging("ContextRefence") = strValue
                            drElementTaging("CompanyID") = intCompanyID
                            drElementTaging("TableName") = strTableName
                            dtElementTaging.Rows.Add(drElementTaging)
                        End If
                    End If
                End If

            End If

' Variables declared inside the loop keep their value from one pass to the next. A row that is
' skipped before the boxes are created therefore reaches here either with the previous row's
' boxes, which are already disposed, or, on the first row, with Nothing, which the checks guard
' against.
NextRecord:
            If rtCY IsNot Nothing Then rtCY.Dispose()
            If rtPY IsNot Nothing Then rtPY.Dispose()
        Next
' This is the normal end of the schedule, and also where Resume sends control after an error.
ExitSchedule:
        ' Exit Sub keeps the normal path from running into the error handler below.
        Exit Sub
' This handler is reached from any runtime error after On Error GoTo L, including errors raised in
' the helpers called here, unless those helpers handle the error themselves.
L:
        ' blnStartElement is True only between WriteStartElement and WriteEndElement. Closing the
        ' element here keeps the writer's nesting balanced for the schedules that follow.
        If blnStartElement = True Then textWriter.WriteEndElement()
        ' Both messages are modal, so generation waits until the user has dismissed each one
        ' before the schedule returns.
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        ' strStartElementName still holds the base name of the row that failed, so it identifies
        ' the element in the message.
        MsgBox("There is some problem in writing the ElementName" & strStartElementName & " Of Table " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Resume clears the error and leaves through ExitSchedule. The caller is not told that the
        ' schedule stopped early.
        Resume ExitSchedule
    End Sub
#End Region

End Class
