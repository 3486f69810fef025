' Writes the reserves and surplus schedule into an XBRL instance document as facts, with each
' table row given a dimension member on ComponentsOfReservesAxis. The single routine loads the
' rows for one year detail and, separately, every row of the financial year. It drops rows and
' columns through zero checks and lookups in dtTaxonomy and dtMandatory, has the context helpers
' emit a context, then writes the element with its id, decimals, contextRef and unitRef. Each
' written fact is appended to dtElementTaging, and the previous-year row check reads that table,
' so it only sees facts added by earlier calls. The TAG counter is passed by reference, so ids
' keep rising across calls.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports System.Math
Imports Microsoft.VisualBasic
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

#Region "Detailed Repeating Tags Sections"


    Private Sub WriteScheduleReservesAndSurplusDetails(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")

        ' Any runtime error, such as a missing taxonomy row making a Select(...)(0) index fail,
        ' jumps to Err_Label and ends the whole schedule; rows after the failing one are not
        ' written.
        On Error GoTo Err_Label
        Dim adapt As SqlDataAdapter
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim dsPY As New DataSet
        Dim dtPY As New DataTable
        Dim blnNewElement As Boolean
        Dim blnWriteElement As Boolean
        blnNewElement = False
        ' The shared connection is rebuilt from the registered connection string only when it is
        ' closed or broken; an open connection is reused as it stands.
        If (cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken) Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' The table name is bracket-quoted with any "]" doubled, and FY and YearDetail go in as
        ' parameters, while CompanyID and report type are joined in as numbers. This query feeds
        ' dt, the rows that are actually written.
        StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail Order by ID"
        ' This second query has no YearDetail filter, so dtPY holds the rows of every year detail
        ' in the FY, the current one included. The zero checks below sum a member over these rows,
        ' so a member is kept when any year has a value.
        Dim strRowSql As String = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " Order by ID"
        adapt = New SqlDataAdapter(StrSql, cnTpXBRL)
        ' A Nothing FY or year detail is sent as an empty string rather than as a null parameter.
        adapt.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adapt.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        adapt.Fill(ds, "strTableName")
        dt = ds.Tables("strTableName")
        Dim adaptPY As SqlDataAdapter
        adaptPY = New SqlDataAdapter(strRowSql, cnTpXBRL)
        adaptPY.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adaptPY.Fill(dsPY, "strTableName")
        dtPY = dsPY.Tables("strTableName")
        Dim strRowAxisName As String = "ComponentsOfReservesAxis"
        ' The prefix of the axis element is read once and passed with the axis name to every
        ' dimensional context built below.
        Dim strRowPrefix As String = dtTaxonomy.Select("ElementName='" & strRowAxisName & "'")(0).Item("Prefix")
        Dim strColumnPrefix As String
        Dim strColumnName As String
        Dim strRowIdentifier As String = ""
        Dim strMemberName As String
        Dim strElementWithoutPrecidingTag As String = ""
        Dim lnRowCount As Integer
        ' Only rows whose MemberName ends in "Member" become facts; heading or total rows without
        ' that suffix are passed over.
        For lnRowCount = 0 To dt.Rows.Count - 1
            If dt.Rows(lnRowCount).Item("MemberName").EndsWith("Member") Then
                strMemberName = dt.Rows(lnRowCount).Item("MemberName")
                strMemberName = strMemberName.Replace("*", "").Trim
                ' For the previous year, a member whose Reserves fact has already been recorded in
                ' dtElementTaging under the context "I" plus the previous year plus "-" and the member
                ' name with asterisks stripped (its current-year opening) skips the zero checks below
                ' and is written.
                If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='Reserves' And ContextRefence = 'I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strMemberName & "'").Length > 0 Then
                Else
                    ' Val of an empty string is 0, so DBNull cells count as zero. The opening sum
                    ' over every year's rows for this member is checked first, and any non-zero
                    ' total sends the row straight to StartProcess. For example, current opening 0
                    ' with a previous-year opening of 500 still writes the row.
                    Dim dblSum As Double = 0.0
                    Dim intI As Integer
                    If dtPY.Select("MemberName='" & strMemberName & "'").Length > 0 Then
                        For intI = 0 To dtPY.Select("MemberName='" & strMemberName & "'").Length - 1
                            dblSum = dblSum + Val(IIf(IsDBNull(dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item("Reserves-Opening")), "", dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item("Reserves-Opening")))
                        Next
                        If dblSum <> 0 Then GoTo StartProcess
                    End If
                    ' dblSum carries on from the opening sum, which is known to be zero here, so
                    ' this tests the closing amounts alone.
                    If dtPY.Select("MemberName='" & strMemberName & "'").Length > 0 Then
                        For intI = 0 To dtPY.Select("MemberName='" & strMemberName & "'").Length - 1
                            dblSum = dblSum + Val(IIf(IsDBNull(dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item("Reserves-Closing")), "", dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item("Reserves-Closing")))
                        Next
                        If dblSum <> 0 Then GoTo StartProcess
                    End If
                    ' The row is skipped only when both its own opening and closing are zero or
                    ' blank and the member is neither ReservesMember nor CapitalReservesMember.
                    ' Every other case falls through to StartProcess, so those two members are
                    ' always processed.
                    If Not (Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item("Reserves-Opening")), 0, dt.Rows(lnRowCount).Item("Reserves-Opening"))) = 0 And Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item("Reserves-Closing")), 0, dt.Rows(lnRowCount).Item("Reserves-Closing"))) = 0 And strMemberName <> "ReservesMember" And strMemberName <> "CapitalReservesMember") Then
                        If strConitionElement <> "" And strMemberName <> "ReservesMember" And strMemberName <> "CapitalReservesMember" Then
                            If IIf(IsDBNull(dt.Rows(lnRowCount).Item(strConitionElement)), "", dt.Rows(lnRowCount).Item(strConitionElement)) <> "" Then
                            End If
                        End If
                    Else
                        GoTo CheckNextRow
                    End If
                End If
StartProcess:
                ' Each column of the row is a candidate fact; the column name, with asterisks
                ' removed, holds the taxonomy element name plus an optional period suffix.
                For lnColumnCount As Integer = 0 To dt.Columns.Count - 1
                    blnWriteElement = False
                    strElementWithoutPrecidingTag = ""
                    strColumnName = dt.Columns(lnColumnCount).ColumnName
                    strColumnName = strColumnName.Replace("*", "").Trim
                    ' The suffix is cut by its exact length: 8 for "-Opening" and "-Closing", 16
                    ' for "-Brought Forward", 25 for "-Carried to Balance Sheet". For example,
                    ' "Reserves-Opening" gives "Reserves". Columns with no suffix, such as ID or
                    ' MemberName, are used whole and only go on if the taxonomy has an element of
                    ' that name.
                    If strColumnName.EndsWith("-Opening") Then
                        strElementWithoutPrecidingTag = strColumnName.Substring(0, strColumnName.Length - 8)
                    ElseIf strColumnName.EndsWith("-Closing") Then
                        strElementWithoutPrecidingTag = strColumnName.Substring(0, strColumnName.Length - 8)
                    ElseIf strColumnName.EndsWith("-Brought Forward") Then
                        strElementWithoutPrecidingTag = strColumnName.Substring(0, strColumnName.Length - 16)
                    ElseIf strColumnName.EndsWith("-Carried to Balance Sheet") Then
                        strElementWithoutPrecidingTag = strColumnName.Substring(0, strColumnName.Length - 25)
                    Else
                        strElementWithoutPrecidingTag = strColumnName
                    End If


                    ' In the first year of filing, no opening balances are written for the current
                    ' year.
                    If strColumnName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                        GoTo CheckNextColumn
                    End If

                    If strMemberName = "Reserves-Opening" And strColumnName = "" Then
                        GoTo CheckNextColumn
                    End If
                    If strColumnName = "Reserves-Closing" And strYearDetail = strPreviousYear Then

                        GoTo CheckNextColumn
                    End If
                    ' Columns with no matching element are dropped, and so are abstract elements,
                    ' which carry no value.
                    If dtTaxonomy.Select("ElementName ='" & strElementWithoutPrecidingTag & "'").Length <> 0 Then
                        strColumnPrefix = dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("Prefix")
                        If dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("Abstract") <> "true" Then
                            ' Mandatory elements and the listed reserve movement elements are
                            ' always written, even when blank or zero.
                            If dtMandatory.Select("ElementName='" & strElementWithoutPrecidingTag & "'").Length > 0 Then
                                blnWriteElement = True
                            Else
                                Select Case strElementWithoutPrecidingTag
                                    Case "AdditionsToReserves", "ChangesInReserves", "Reserves", "OtherAdditionsToReserves", "OtherDeductionsToReserves", "DeductionsToReserves"
                                        blnWriteElement = True
                                End Select

                            End If

                            ' For other elements, a non-empty numeric cell is written when it is
                            ' non-zero, or when its column sums to non-zero over this member's
                            ' rows in all years. A non-empty non-numeric cell is always written.
                            If blnWriteElement = False Then
                                If IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName)) <> "" Then
                                    Select Case dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("DataType")
                                        Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                            If Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName))) <> 0 Then
                                                blnWriteElement = True
                                            Else
                                                ' A zero value is kept when another year has a
                                                ' value, so the fact still appears alongside its
                                                ' comparative.
                                                Dim dblSum As Double = 0.0
                                                Dim intI As Integer
                                                If dtPY.Select("MemberName='" & strMemberName & "'").Length > 0 Then
                                                    For intI = 0 To dtPY.Select("MemberName='" & strMemberName & "'").Length - 1
                                                        dblSum = dblSum + Val(IIf(IsDBNull(dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item(strColumnName)), "", dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item(strColumnName)))
                                                    Next
                                                    If dblSum <> 0 Then
                                                        blnWriteElement = True
                                                    End If
                                                End If
                                            End If
                                        Case Else
                                            blnWriteElement = True
                                    End Select
                                Else
                                    ' A blank cell is written only for numeric types whose column
                                    ' has a non-zero total for this member across the FY; blank
                                    ' text, date and boolean cells are never written.
                                    Select Case dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("DataType")
                                        Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                            Dim dblSum As Double = 0.0
                                            Dim intI As Integer
                                            If dtPY.Select("MemberName='" & strMemberName & "'").Length > 0 Then
                                                For intI = 0 To dtPY.Select("MemberName='" & strMemberName & "'").Length - 1
                                                    dblSum = dblSum + Val(IIf(IsDBNull(dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item(strColumnName)), "", dtPY.Select("MemberName='" & strMemberName & "'")(intI).Item(strColumnName)))
                                                Next
                                                If dblSum <> 0 Then
                                                    blnWriteElement = True
                                                End If
                                            End If
                                    End Select
                                End If
                            End If
                            If blnWriteElement Then
                                ' The counter goes up before use, so ids are TAG1, TAG2 and so on,
                                ' continuing from the value the caller passed in.
                                lnTAG = lnTAG + 1
                                Dim strContextRef As String = ""
                                ' The year is the last four characters of strYearDetail.
                                ' ReservesMember facts use the plain contexts such as "D2024" or
                                ' "I2024", while other members get a dimensional context whose
                                ' reference adds "-" and strRowIdentifier after the helper call.
                                If dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("PeriodType") = "duration" Then
                                    If strMemberName = "ReservesMember" Then
                                        CreateContextReferenceCYPY("D", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                        strContextRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                    Else
                                        CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strRowIdentifier, textWriter, strMemberName, strRowPrefix, strRowAxisName, strMemberName, "", "", "", "", "", "", False, "")
                                        strContextRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strRowIdentifier
                                    End If
                                ElseIf dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("PeriodType") = "instant" Then
                                    ' Opening and brought-forward balances are dated at the end of
                                    ' the year before. A year detail ending "2024" gives "I2023",
                                    ' and closing and carried-forward balances give "I2024". A
                                    ' PeriodType that is neither duration nor instant leaves the
                                    ' context reference empty.
                                    If strColumnName.EndsWith("-Opening") Or strColumnName.EndsWith("-Brought Forward") Then
                                        If strMemberName = "ReservesMember" Then
                                            CreateContextReferenceCYPY("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, textWriter)
                                            strContextRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString
                                        Else
                                            CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, strRowIdentifier, textWriter, strMemberName, strRowPrefix, strRowAxisName, strMemberName, "", "", "", "", "", "", False, "")
                                            strContextRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & strRowIdentifier
                                        End If
                                    Else
                                        If strMemberName = "ReservesMember" Then
                                            CreateContextReferenceCYPY("I", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                            strContextRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                        Else
                                            CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strRowIdentifier, textWriter, strMemberName, strRowPrefix, strRowAxisName, strMemberName, "", "", "", "", "", "", False, "")
                                            strContextRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strRowIdentifier
                                        End If
                                    End If
                                End If

                                ' blnNewElement marks an open element, so the error handler can
                                ' close it if writing the value fails.
                                textWriter.WriteStartElement(strColumnPrefix & ":" & strElementWithoutPrecidingTag)
                                blnNewElement = True
                                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                Select Case dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("DataType")
                                    Case "xbrli:monetaryItemType"
                                        ' Monetary and share amounts take the caller's decimals,
                                        ' percent 4, decimal and pure 2, and per-share INF; other
                                        ' types get no decimals attribute.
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
                                ' The contextRef attribute is left out when no period type
                                ' matched.
                                If strContextRef <> "" Then textWriter.WriteAttributeString("contextRef", strContextRef)
                                Select Case dtTaxonomy.Select("ElementName='" & strElementWithoutPrecidingTag & "'")(0).Item("DataType")
                                    Case "xbrli:monetaryItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        ' Monetary values are scaled by the company's rounding
                                        ' level through ConvertToActualAmount; DBNull becomes 0.
                                        textWriter.WriteString(ConvertToActualAmount(TPXBRL.strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), 0, dt.Rows(lnRowCount).Item(strColumnName)))))
                                    Case "xbrli:decimalItemType"

                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), 0, dt.Rows(lnRowCount).Item(strColumnName))))
                                    Case "num:perShareItemType"
                                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), 0, dt.Rows(lnRowCount).Item(strColumnName))))
                                    Case "num:percentItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        ' Percent and pure values are stored as whole percentages
                                        ' and written as fractions: 12.5 becomes 0.125.
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), 0, dt.Rows(lnRowCount).Item(strColumnName))) * 0.01)
                                    Case "xbrli:pureItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), 0, dt.Rows(lnRowCount).Item(strColumnName))) * 0.01)
                                    Case "xbrli:sharesItemType"
                                        textWriter.WriteAttributeString("unitRef", "Shares")
                                        textWriter.WriteString(Val(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), 0, dt.Rows(lnRowCount).Item(strColumnName))))
                                    Case "xbrli:dateItemType"
                                        ' A blank date leaves the element empty; a non-blank one
                                        ' must parse as a date or the error handler ends the
                                        ' schedule.
                                        If IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName)) <> "" Then
                                            textWriter.WriteString(CDate(CStr(dt.Rows(lnRowCount).Item(strColumnName))).ToString("yyyy-MM-dd"))
                                        End If

                                    Case "xbrli:booleanItemType"
                                        Dim strBoolean As String
                                        ' Matching is case-insensitive after trimming: "yes", "Y",
                                        ' "1" and "true" give true, and anything else, blank
                                        ' included, gives false.
                                        Select Case UCase(CStr(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName))).Trim)
                                            Case "TRUE", "1", "YES", "Y"
                                                strBoolean = "true"
                                            Case Else
                                                strBoolean = "false"
                                        End Select
                                        textWriter.WriteString(strBoolean)
                                    Case "nonnum:textBlockItemType"
                                        Dim wbRTFHTML As New WebBrowser
                                        ' Text starting with "{\" is loaded as RTF, and anything
                                        ' else as plain text. Either way, the control's Rtf is
                                        ' what gets converted to HTML.
                                        If IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName)).ToString.StartsWith("{\") Then
                                            rDisclosure.Rtf = IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName))
                                        Else
                                            rDisclosure.Text = IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName))
                                        End If
                                        If rDisclosure.Text.Trim <> "" Then
                                            ' If the primary converter returns nothing, RTFtoHTML
                                            ' is used instead. Its output goes to a temp file
                                            ' named by lnDisclosure, is loaded in a hidden
                                            ' WebBrowser, and the rendered DocumentText is
                                            ' written.
                                            If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                Dim objRTFtoHTML As New RTFtoHTML
                                                objRTFtoHTML.rtf = rDisclosure.Rtf

                                                File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", objRTFtoHTML.html)
                                                wbRTFHTML.Visible = False
                                                wbRTFHTML.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                                ' Messages are pumped until the browser finishes
                                                ' loading; without this, DocumentText could be read
                                                ' before the file is loaded.
                                                Do While wbRTFHTML.ReadyState <> WebBrowserReadyState.Complete
                                                    Application.DoEvents()
                                                Loop

                                                If True Then
                                                    'Write Disclosure to Schedule III
                                                    textWriter.WriteString(wbRTFHTML.DocumentText)
                                                End If

                                                ' The disclosure counter advances only on this path,
                                                ' so each fallback disclosure gets its own temp
                                                ' file.
                                                lnDisclosure = lnDisclosure + 1
                                                wbRTFHTML.Stop()
                                                wbRTFHTML.Dispose()
                                            Else
                                                If True Then
                                                    'Write Disclosure to Schedule III
                                                    textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                                End If
                                            End If
                                        End If
                                        wbRTFHTML.Dispose()
                                    Case Else
                                        ' Any other type, such as plain strings, is trimmed and
                                        ' passed through ReplaceSpecialCharacter before writing.
                                        textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dt.Rows(lnRowCount).Item(strColumnName)), "", dt.Rows(lnRowCount).Item(strColumnName))).Trim))
                                End Select
                                textWriter.WriteEndElement()
                                blnNewElement = False
                                Dim newRowElement As DataRow
                                ' The record of element, tag, context, table and company is what
                                ' later lookups in dtElementTaging search, such as the
                                ' previous-year Reserves check near the top.
                                newRowElement = dtElementTaging.NewRow
                                newRowElement("ElementName") = strElementWithoutPrecidingTag
                                newRowElement("TAGName") = "TAG" & lnTAG.ToString
                                newRowElement("ContextRefence") = strContextRef
                                newRowElement("TableName") = strTableName
                                newRowElement("CompanyID") = intCompanyID
                                dtElementTaging.Rows.Add(newRowElement)
                            End If
                        End If
                    End If
CheckNextColumn:
                Next
            End If
CheckNextRow:
        Next
' The normal end of the loop and the Resume target of the error handler both leave here.
Err_Handler:
        Exit Sub
Err_Label:
        MsgBox(Err.Description)
        ' If the failure happened between the start and end of an element, it is closed so the
        ' writer is not left inside an open tag.
        If blnNewElement = True Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Resume clears the error state and exits the routine, skipping every remaining row and
        ' column of this table.
        Resume Err_Handler
    End Sub


#End Region

End Class
