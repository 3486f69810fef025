' Writes one XBRL fact per filled-in taxonomy cell for the shareholders holding more than five per
' cent of a company, reading the rows for the current company, financial year and report type from
' the given table. Each row is one shareholder and share class in one year detail, and each column
' whose name (minus a period suffix) matches a non-abstract taxonomy element can become a fact.
' Contexts are requested first, then the element is written with its id, decimals, contextRef and
' unitRef, then the value. Each emitted fact is also logged in dtElementTaging, and the shared
' lnTAG counter keeps ids unique across calls.
Imports System.Xml
Imports System.IO
Imports System.Windows.Forms
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.CalcEngine
Imports FarPoint.Win.Spread.Fields
Imports FarPoint.Win.Spread.CustomCellTypes
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

#Region "Notes"
    Private Sub WriteDisclosureOfShareholdingMoreThanFivePerCentInCompany(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        On Error GoTo ErrPart
        Dim i, ii, k, lCnt, intCntRows As Integer
        Dim ds As New DataSet
        Dim dtData As New DataTable
        Dim strContextRef, strPrefix, strTAGNameWithUnit, strUnitRef, strUnitvalue As String
        Dim drElementTaging As DataRow
        Dim bMandat, IsMandateCondition, IsFalseData, IsStartNode As Boolean
        Dim selAtr(), selMonat(), selPerShr(), selBool() As DataRow
        Dim dtSet As Date
        Dim branch As String
        Dim wb As System.Windows.Forms.WebBrowser
        Dim m As RTFtoHTML
        Dim strBooleanValue, strClass, strDirectorType, strStatusType, strPeriodType, strMandatory, strAuditQualification, strAuditType As String
        Dim strAuditRegistrationNumber, strAttachmentFileName, strAuditRemarks, strCentralGovtQualification As String
        Dim strDistinctID, strPfx, strYearDetails, strConcept As String
        Dim strOverAllControlElement, strBlockControlElement, strLineItemControlElement As String
        Dim arrDistinctIDs, arrDistinctMember() As String
        Dim intRowsCount As Integer
        Dim intBlockCntrlStartRowIndex, intLineItemCntrlStartRowIndex As Short
        strContextRef = ""
        ds = New DataSet
        dtData = New DataTable
        IsStartNode = False
        ' A closed or broken shared connection is replaced by a new one from the stored connection
        ' string before the query runs.
        If TPXBRL.cnTpXBRL.State = ConnectionState.Closed Or TPXBRL.cnTpXBRL.State = ConnectionState.Broken Then
            TPXBRL.cnTpXBRL = New SqlClient.SqlConnection(TPXBRL.strRegConnectionString)
            TPXBRL.cnTpXBRL.Open()
        End If
        Dim cntRows As Integer = 0
        Dim adp As SqlClient.SqlDataAdapter
        ' The table name has its closing brackets doubled and FY is a parameter. Rows are ordered
        ' by year detail, then by the number left after stripping 'ShareHolder' and 'Member' from
        ' MemberName (for example 'ShareHolder10Member' gives 10, so it sorts after 9), then by
        ' share class.
        TPXBRL.StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & intCompanyID.ToString() & " And FY = @FY And ReportType = " & intNatureOfReport.ToString() & " Order by YearDetail,Convert(int,Replace(Replace(MemberName,'ShareHolder',''),'Member','')),ClassesOfShareCapitalAxis"
        adp = New SqlClient.SqlDataAdapter(TPXBRL.StrSql, TPXBRL.cnTpXBRL)
        adp.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' The DataSet table is named with the literal text "strTableName", not the argument's
        ' value, so the lookup on the next line must use the same literal.
        adp.Fill(ds, "strTableName")
        dtData = ds.Tables("strTableName")
        strOverAllControlElement = "NameOfShareholderAxis"
        strBlockControlElement = "ClassesOfShareCapitalAxis"
        strConcept = ""
        ' The prefix of the shareholder axis is reused for every context. If the taxonomy has no
        ' such element, indexing (0) raises an error and control jumps to ErrPart.
        strPfx = dtTaxonomy.Select("ElementName='NameOfShareholderAxis'")(0).Item("Prefix")
        intBlockCntrlStartRowIndex = 0
        intLineItemCntrlStartRowIndex = 0
        strClass = ""
        For i = 0 To dtData.Rows.Count - 1
            ' MemberName serves as the shareholder member of the context, with any asterisks
            ' removed.
            strDirectorType = dtData.Rows(i).Item("MemberName")
            strYearDetails = dtData.Rows(i).Item("YearDetail")
            ' The share class value is passed to the context builder both as the concept and as
            ' the member of the class axis.
            strConcept = dtData.Rows(i).Item("ClassesOfShareCapitalAxis")
            strDirectorType = strDirectorType.Replace("*", "").Trim
            If strConitionElement <> "" Then
                If IIf(IsDBNull(dtData.Rows(i).Item(strConitionElement)), "", dtData.Rows(i).Item(strConitionElement)) <> "" Then
                End If
            End If
            ' Every column of the row is examined, including key columns, which fall out at the
            ' taxonomy check below.
            For k = 0 To dtData.Columns.Count - 1
                IsMandateCondition = False
                strClass = ""
                strStatusType = dtData.Columns(k).ColumnName
                strStatusType = strStatusType.Replace("*", "").Trim
                ' A known period suffix is cut off to find the element name, e.g.
                ' 'NumberOfSharesHeldInCompany-Opening' loses its 8 characters to give
                ' 'NumberOfSharesHeldInCompany'. The suffix lengths 8, 8, 16 and 25 match the four
                ' suffixes exactly.
                If strStatusType.EndsWith("-Opening") Then
                    strClass = strStatusType.Substring(0, strStatusType.Length - 8)
                ElseIf strStatusType.EndsWith("-Closing") Then
                    strClass = strStatusType.Substring(0, strStatusType.Length - 8)
                ElseIf strStatusType.EndsWith("-Brought Forward") Then
                    strClass = strStatusType.Substring(0, strStatusType.Length - 16)
                ElseIf strStatusType.EndsWith("-Carried to Balance Sheet") Then
                    strClass = strStatusType.Substring(0, strStatusType.Length - 25)
                Else
                    strClass = strStatusType
                End If
                ' Columns with no matching taxonomy element, such as CompanyID or FY, are skipped
                ' here.
                If dtTaxonomy.Select("ElementName ='" & strClass & "'").Length = 0 Then
                    Continue For
                End If
                strPrefix = dtTaxonomy.Select("ElementName='" & strClass & "'")(0).Item("Prefix")
                ' Abstract elements are never written as facts.
                If dtTaxonomy.Select("ElementName='" & strClass & "'")(0).Item("Abstract") <> "true" Then
                    If dtMandatory.Select("ElementName='" & strClass & "'").Length > 0 Then
                        IsMandateCondition = True
                    End If

                    ' An element outside dtMandatory is written only when its cell is non-empty.
                    ' For numeric types the cell must also give a non-zero Val, so '0' or text
                    ' like 'abc' (Val gives 0) produces no fact.
                    If Not (IsMandateCondition) Then
                        If IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType)) <> "" Then
                            Select Case dtTaxonomy.Select("ElementName='" & strClass & "'")(0).Item("DataType")
                                Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                    If Val(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType))) <> 0 Then
                                        IsMandateCondition = True
                                    End If
                                Case Else
                                    IsMandateCondition = True
                            End Select
                        End If
                    End If
                    ' These five elements are written for every row even when empty.
                    ' CINOfShareholder is dropped when its cell is empty, even if it was marked
                    ' mandatory above.
                    Select Case strClass
                        Case "TypeOfShare", "NameOfShareholder", "CountryOfIncorporationOrResidenceOfShareholder", "NumberOfSharesHeldInCompany", "PercentageOfShareholdingInCompany"
                            IsMandateCondition = True
                        Case "CINOfShareholder"
                            If IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType)) = "" Then
                                IsMandateCondition = False
                            End If
                    End Select
                    If IsMandateCondition Then
                        ' lnTAG is passed ByRef, so the count continues across calls and each fact
                        ' id stays unique in the document.
                        lnTAG = lnTAG + 1
                        strPeriodType = ""
                        ' For a duration element the context uses the last four characters of
                        ' YearDetail. If they are '2024', the contextRef becomes 'D2024-' followed
                        ' by whatever reference CreateContextReferenceNew returns in
                        ' strContextRef.
                        If dtTaxonomy.Select("ElementName='" & strClass & "'")(0).Item("PeriodType") = "duration" Then
                            CreateContextReferenceNew("D", Strings.Right(strYearDetails, 4), strTableName, strContextRef, textWriter, strConcept, strPfx, strOverAllControlElement, strDirectorType, strBlockControlElement, strConcept, "", "", "", "", False, "")
                            strPeriodType = "D" & Strings.Right(strYearDetails, 4) & "-" & strContextRef
                        ElseIf dtTaxonomy.Select("ElementName='" & strClass & "'")(0).Item("PeriodType") = "instant" Then
                            ' Opening and brought-forward columns are instants at the previous
                            ' year. With '2024' the date part is 2023, giving 'I2023-<ref>', or
                            ' plain 'I2023' if no dimensional reference came back and the plain
                            ' year context was requested instead.
                            If strStatusType.EndsWith("-Opening") Or strStatusType.EndsWith("-Brought Forward") Then
                                CreateContextReferenceNew("I", Val(CDbl(Strings.Right(strYearDetails, 4)) - 1).ToString, strTableName, strContextRef, textWriter, strConcept, strPfx, strOverAllControlElement, strDirectorType, strBlockControlElement, strConcept, "", "", "", "", False, "")
                                If strContextRef = "" Then
                                    CreateContextReferenceCYPY("I", Val(CDbl(Strings.Right(strYearDetails, 4)) - 1).ToString, textWriter)
                                    strPeriodType = "I" & Val(CDbl(Strings.Right(strYearDetails, 4)) - 1).ToString()
                                Else
                                    strPeriodType = "I" & Val(CDbl(Strings.Right(strYearDetails, 4)) - 1).ToString() & "-" & strContextRef
                                End If
                            Else
                                ' Every other instant column uses the year itself, falling back to
                                ' the plain 'I' context the same way when strContextRef comes back
                                ' empty.
                                CreateContextReferenceNew("I", Strings.Right(strYearDetails, 4), strTableName, strContextRef, textWriter, strConcept, strPfx, strOverAllControlElement, strDirectorType, strBlockControlElement, strConcept, "", "", "", "", False, "")
                                If strContextRef = "" Then
                                    CreateContextReferenceCYPY("I", Strings.Right(strYearDetails, 4), textWriter)
                                    strPeriodType = "I" & Strings.Right(strYearDetails, 4)
                                Else
                                    strPeriodType = "I" & Strings.Right(strYearDetails, 4) & "-" & strContextRef
                                End If
                            End If
                        End If
                        textWriter.WriteStartElement(strPrefix & ":" & strClass)
                        ' IsStartNode marks an open element so the error handler can close it.
                        IsStartNode = True
                        textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                        ' The decimals attribute depends on data type. Monetary and share counts
                        ' use the caller's strDecimals, percentages use 4, decimal and pure use 2,
                        ' per-share uses INF, and non-numeric types get none.
                        Select Case dtTaxonomy.Select("ElementName='" & strClass & "'")(0).Item("DataType")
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
                        ' contextRef is omitted when the taxonomy period type is neither duration
                        ' nor instant.
                        If strPeriodType <> "" Then
                            textWriter.WriteAttributeString("contextRef", strPeriodType)
                        End If
                        Select Case dtTaxonomy.Select("ElementName='" & strClass & "'")(0).Item("DataType")
                            Case "xbrli:monetaryItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                ' Monetary values are passed through ConvertToActualAmount with
                                ' the company rounding level. Null cells count as 0.
                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), 0, dtData.Rows(i).Item(strStatusType)))))
                            Case "xbrli:decimalItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), 0, dtData.Rows(i).Item(strStatusType))))
                            Case "num:perShareItemType"
                                textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), 0, dtData.Rows(i).Item(strStatusType))))
                            Case "num:percentItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                ' Percentages are stored as fractions, so a cell of 12.5 is
                                ' written as 0.125. Pure values are scaled by 0.01 the same way.
                                textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), 0, dtData.Rows(i).Item(strStatusType))) * 0.01)
                            Case "xbrli:pureItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), 0, dtData.Rows(i).Item(strStatusType))) * 0.01)
                            Case "xbrli:sharesItemType"
                                textWriter.WriteAttributeString("unitRef", "Shares")
                                textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), 0, dtData.Rows(i).Item(strStatusType))))
                            Case "xbrli:dateItemType"
                                ' An empty date leaves the element empty. Otherwise the cell is
                                ' parsed with CDate and written as yyyy-MM-dd.
                                If IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType)) <> "" Then
                                    textWriter.WriteString(CDate(CStr(dtData.Rows(i).Item(strStatusType))).ToString("yyyy-MM-dd"))
                                End If
                            Case "xbrli:booleanItemType"
                                ' 'TRUE', '1', 'YES' or 'Y' in any letter case, after trimming,
                                ' give "true". Anything else, including an empty cell, gives
                                ' "false".
                                Select Case UCase(CStr(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType))).Trim)
                                    Case "TRUE", "1", "YES", "Y"
                                        strBooleanValue = "true"
                                    Case Else
                                        strBooleanValue = "false"
                                End Select
                                textWriter.WriteString(strBooleanValue)
                            Case "nonnum:textBlockItemType"
                                ' Text starting with '{\' is loaded as RTF into the rDisclosure
                                ' box, and anything else as plain text, so both kinds reach the
                                ' converter as RTF.
                                If IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType)).ToString.StartsWith("{\") Then
                                    Me.rDisclosure.Rtf = CStr(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType)))
                                Else
                                    Me.rDisclosure.Text = CStr(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType)))
                                End If
                                If Me.rDisclosure.Text.Trim <> "" Then
                                    ' When ConvertToHTMLFile yields nothing, RTFtoHTML output is
                                    ' written to a temp file and loaded in a hidden WebBrowser.
                                    ' The loop pumps messages until loading completes, and the
                                    ' browser's DocumentText is written. lnDisclosure is
                                    ' incremented so each disclosure gets its own temp file name.
                                    If ConvertToHTML.ConvertToHTMLFile(Me.rDisclosure.Rtf).Trim = "" Then
                                        m = New RTFtoHTML
                                        m.rtf = Me.rDisclosure.Rtf
                                        wb = New System.Windows.Forms.WebBrowser
                                        File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", m.html)
                                        wb.Visible = False
                                        wb.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                        While wb.ReadyState <> WebBrowserReadyState.Complete : Application.DoEvents() : End While
                                        textWriter.WriteString(wb.DocumentText)
                                        lnDisclosure = lnDisclosure + 1
                                        wb.Stop()
                                        wb.Dispose()
                                    Else
                                        ' The converter's trimmed HTML is cleaned with CleanHtml
                                        ' before being written as element text.
                                        textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(Me.rDisclosure.Rtf).Trim))
                                    End If
                                End If
                            Case Else
                                ' Any other type, such as plain strings, is trimmed and passed
                                ' through ReplaceSpecialCharacter.
                                textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtData.Rows(i).Item(strStatusType)), "", dtData.Rows(i).Item(strStatusType))).Trim))
                        End Select

                        textWriter.WriteEndElement()
                        IsStartNode = False
                        ' Each written fact is recorded with its element, TAG id, context, table
                        ' and company, so later steps can find which tag holds which element.
                        drElementTaging = dtElementTaging.NewRow
                        drElementTaging.Item("ElementName") = strClass
                        drElementTaging.Item("TAGName") = "TAG" & lnTAG.ToString
                        drElementTaging.Item("ContextRefence") = strPeriodType
                        drElementTaging.Item("TableName") = strTableName
                        drElementTaging.Item("CompanyID") = intCompanyID
                        dtElementTaging.Rows.Add(drElementTaging)
                    End If
                End If
            Next

        Next
ExitPart:
        Exit Sub
' On any error the open element, if any, is closed so the writer is not left inside an unfinished
' fact. Two messages are shown, and the sub exits without processing the remaining rows and
' columns.
ErrPart:
        MsgBox(Err.Description)
        If IsStartNode Then textWriter.WriteEndElement()
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & ("Error : " & Err.Description), vbInformation)
        Resume ExitPart
    End Sub
#End Region
End Class
