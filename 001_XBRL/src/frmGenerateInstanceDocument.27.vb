' Writes XBRL facts for one company, financial year, report type and year detail, reading them
' from the rows of a named SQL table. Each column name, with asterisks and any of four balance
' suffixes removed, is looked up in the shared taxonomy table to find the element, its prefix,
' data type and period type. A column is written as a fact only when its element is mandatory or
' its cell holds a usable value. Each fact gets a context from CreateContextReferenceNew, a TAG id
' from the ByRef lnTAG counter shared across calls, and a row in dtElementTaging. The connection,
' taxonomy, mandatory list and disclosure counter all come from shared TPXBRL state.
Imports System.Xml
Imports System.Data.SqlClient

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lnTAG is passed ByRef so TAG ids keep counting across calls. When strConitionElement names a
    ''' column, rows whose value in that column is null or empty are skipped.
    ''' </summary>
    Private Sub WriteScheduleDetailsOfImpairmentLossRecognisedOrReversed(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        ' Any runtime error jumps to Err_Handler, which ends the routine, so rows after the
        ' failing one are not written.
        On Error GoTo Err_Handler
        Dim boolIsDuration, boolIsValue, w_flgOpened As Boolean
        Dim w_objDataAdapter As SqlDataAdapter
        Dim w_objDataRow As DataRow
        Dim dsGeneral As New DataSet
        Dim dtGeneral As New DataTable

        ' True only between writing a fact's start element and its end element, so the error
        ' handler knows whether the XML still has an element open.
        w_flgOpened = False

        ' The shared connection is replaced and opened only when it is Closed or Broken; any other
        ' state is used as it is.
        If TPXBRL.cnTpXBRL.State = ConnectionState.Closed Or TPXBRL.cnTpXBRL.State = ConnectionState.Broken Then
            TPXBRL.cnTpXBRL = New SqlConnection(TPXBRL.strRegConnectionString)
            TPXBRL.cnTpXBRL.Open()
        End If


        Dim lnRowIndex, lnColumnIndex As Integer
        Dim strExtendedElement, strIndividualAssetsOrCashGeneratingUnitsAxis, strIndividualAssetsOrCashGeneratingUnitsAxisValue, strClassesOfAssetsAxis, strClassesOfAssetsAxisValue, strMemberName, strMember, strDecimalItemType, strColumnName, strPrefix, strElementPrefix, strPrimaryReportableSegmentsAxis, StrElement, strClassOfElements As String
        Dim wb As WebBrowser
        Dim rtfConvertToHTML As RTFtoHTML

        ' The table name is joined into the SQL inside brackets, while the filter values go in as
        ' parameters; ordering by ID writes facts in the table's row order.
        TPXBRL.StrSql = "Select * From " & "[" & strTableName & "]" & " Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        w_objDataAdapter = New System.Data.SqlClient.SqlDataAdapter(TPXBRL.StrSql, TPXBRL.cnTpXBRL)
        w_objDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        ' A Nothing FY or year detail is sent as an empty string.
        w_objDataAdapter.SelectCommand.Parameters.AddWithValue("@FY", If(TPXBRL.strFY, ""))
        w_objDataAdapter.SelectCommand.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        w_objDataAdapter.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' The table is stored under the literal name "strTableName", not the variable's value, and
        ' read back below by that same literal.
        w_objDataAdapter.Fill(dsGeneral, "strTableName")

        dtGeneral = dsGeneral.Tables("strTableName")
        strExtendedElement = ""
        strIndividualAssetsOrCashGeneratingUnitsAxis = "IndividualAssetsOrCashGeneratingUnitsAxis"
        ' Select(...)(0) throws when the axis element is missing from the taxonomy, which sends
        ' control to the error handler before any row is written.
        strPrefix = TPXBRL.dtTaxonomy.Select("ElementName='" & strIndividualAssetsOrCashGeneratingUnitsAxis & "'")(0).Item("Prefix")
        strClassesOfAssetsAxis = "ClassesOfAssetsAxis"
        strPrimaryReportableSegmentsAxis = "PrimaryReportableSegmentsAxis"
        For lnRowIndex = 0 To dtGeneral.Rows.Count - 1
            strClassOfElements = ""
            ' IIf evaluates both branches, but only the chosen one is used, so a DBNull cell
            ' becomes an empty string here and in the other cell reads below.
            strIndividualAssetsOrCashGeneratingUnitsAxisValue = IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item("IndividualAssetsOrCashGeneratingUnitsAxis")), "", dtGeneral.Rows(lnRowIndex).Item("IndividualAssetsOrCashGeneratingUnitsAxis"))
            strClassesOfAssetsAxisValue = IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item("ClassesOfAssetsAxis")), "", dtGeneral.Rows(lnRowIndex).Item("ClassesOfAssetsAxis"))
            strMemberName = IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item("MemberName")), "", dtGeneral.Rows(lnRowIndex).Item("MemberName"))
            ' strMember is the member name with asterisks removed and trimmed, while strMemberName
            ' keeps the raw value; both are passed to the context builder.
            strMember = strMemberName
            strMember = strMember.Replace("*", "").Trim
            If strConitionElement <> "" Then
                If IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strConitionElement)), "", dtGeneral.Rows(lnRowIndex).Item(strConitionElement)) <> "" Then

                Else
                    GoTo NextRecord
                End If
            End If

            ' Every column is visited, including ID and filter columns; these yield facts only if
            ' their names match a taxonomy element.
            For lnColumnIndex = 0 To dtGeneral.Columns.Count - 1
                boolIsValue = False
                strExtendedElement = ""
                strColumnName = dtGeneral.Columns(lnColumnIndex).ColumnName
                strColumnName = strColumnName.Replace("*", "").Trim
                ' Suffix lengths are 8, 8, 16 and 25 characters, so a column "Xyz-Opening" (11
                ' characters) maps to element "Xyz", and "Xyz-Carried to Balance Sheet" also maps
                ' to "Xyz".
                If strColumnName.EndsWith("-Opening") Then
                    strExtendedElement = strColumnName.Substring(0, strColumnName.Length - 8)
                ElseIf strColumnName.EndsWith("-Closing") Then
                    strExtendedElement = strColumnName.Substring(0, strColumnName.Length - 8)
                ElseIf strColumnName.EndsWith("-Brought Forward") Then
                    strExtendedElement = strColumnName.Substring(0, strColumnName.Length - 16)
                ElseIf strColumnName.EndsWith("-Carried to Balance Sheet") Then
                    strExtendedElement = strColumnName.Substring(0, strColumnName.Length - 25)
                Else
                    strExtendedElement = strColumnName
                End If

                ' In a first-year filing, opening columns of the current financial year are
                ' skipped; brought-forward columns are not.
                If (strColumnName.EndsWith("-Opening") And strYearDetail = TPXBRL.strFY And chkFirstYearOfFiling.Checked = True) Then
                    GoTo NextColumn
                End If
                ' The raw column name, asterisks included, is restored because the cell must be
                ' read by its real column name.
                strColumnName = dtGeneral.Columns(lnColumnIndex).ColumnName


                ' A non-zero match count counts as True; columns with no taxonomy element are
                ' ignored.
                If TPXBRL.dtTaxonomy.Select("ElementName ='" & strExtendedElement & "'").Length Then
                    strElementPrefix = TPXBRL.dtTaxonomy.Select("ElementName='" & strExtendedElement & "'")(0).Item("Prefix")
                    'Write element in XML
                    If TPXBRL.dtTaxonomy.Select("ElementName='" & strExtendedElement & "'")(0).Item("Abstract") <> "true" Then

                        ' Mandatory elements are written even when their cell is empty or zero.
                        If TPXBRL.dtMandatory.Select("ElementName='" & strExtendedElement & "'").Length > 0 Then
                            boolIsValue = True
                        End If

                        If boolIsValue = False Then
                            ' For numeric types, a cell is only written when Val gives a non-zero
                            ' number: "0" or "abc" gives 0 and is skipped. Other types only need
                            ' non-empty text.
                            If IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName)) <> "" Then
                                Select Case TPXBRL.dtTaxonomy.Select("ElementName='" & strExtendedElement & "'")(0).Item("DataType")
                                    Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                        If Val(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName))) <> 0 Then
                                            boolIsValue = True
                                        End If
                                    Case Else
                                        boolIsValue = True
                                End Select
                            End If
                        End If
                        If boolIsValue = True Then
                            ' The counter is raised before use, so the first fact of this call
                            ' gets the previous value plus one.
                            lnTAG = lnTAG + 1
                            StrElement = ""
                            ' The contextRef is built from the period letter, the last four
                            ' characters of strYearDetail and strClassOfElements, which are the
                            ' values handed to CreateContextReferenceNew.
                            If TPXBRL.dtTaxonomy.Select("ElementName='" & strExtendedElement & "'")(0).Item("PeriodType") = "duration" Then
                                CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strClassOfElements, textWriter, strMember, strPrefix, strIndividualAssetsOrCashGeneratingUnitsAxis, strIndividualAssetsOrCashGeneratingUnitsAxisValue, strClassesOfAssetsAxis, strClassesOfAssetsAxisValue, strPrimaryReportableSegmentsAxis, strMemberName, "", "", False, "")
                                StrElement = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strClassOfElements
                            ElseIf TPXBRL.dtTaxonomy.Select("ElementName='" & strExtendedElement & "'")(0).Item("PeriodType") = "instant" Then
                                If strColumnName.Replace("*", "").Trim.EndsWith("-Opening") Or strColumnName.Replace("*", "").Trim.EndsWith("-Brought Forward") Then
                                    ' Opening and brought-forward instants point to the prior
                                    ' year: a year detail ending "2023" gives "2023" - 1 = 2022
                                    ' and contextRef "I2022-…", while closing and other instants
                                    ' use "I2023-…".
                                    CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, strClassOfElements, textWriter, strMember, strPrefix, strIndividualAssetsOrCashGeneratingUnitsAxis, strIndividualAssetsOrCashGeneratingUnitsAxisValue, strClassesOfAssetsAxis, strClassesOfAssetsAxisValue, strPrimaryReportableSegmentsAxis, strMemberName, "", "", False, "")
                                    StrElement = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & strClassOfElements
                                Else
                                    CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strClassOfElements, textWriter, strMember, strPrefix, strIndividualAssetsOrCashGeneratingUnitsAxis, strIndividualAssetsOrCashGeneratingUnitsAxisValue, strClassesOfAssetsAxis, strClassesOfAssetsAxisValue, strPrimaryReportableSegmentsAxis, strMemberName, "", "", False, "")
                                    StrElement = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strClassOfElements
                                End If
                            End If

                            ' The element is written as prefix:name using the taxonomy prefix of
                            ' the stripped name.
                            textWriter.WriteStartElement(strElementPrefix & ":" & strExtendedElement)

                            w_flgOpened = True

                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            ' Monetary and shares facts take the caller's decimals, percent facts
                            ' take 4, decimal and pure facts take 2, per-share facts take INF, and
                            ' other types get no decimals attribute.
                            Select Case TPXBRL.dtTaxonomy.Select("ElementName='" & strExtendedElement & "'")(0).Item("DataType")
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
                            ' StrElement stays empty when the period type is neither duration nor
                            ' instant, and then no contextRef is written.
                            If StrElement <> "" Then
                                textWriter.WriteAttributeString("contextRef", StrElement)
                            End If
                            Select Case TPXBRL.dtTaxonomy.Select("ElementName='" & strExtendedElement & "'")(0).Item("DataType")
                                Case "xbrli:monetaryItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    ' Monetary values are scaled by ConvertToActualAmount at the
                                    ' company rounding level, and a null cell counts as 0.
                                    textWriter.WriteString(ConvertToActualAmount(TPXBRL.strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), 0, dtGeneral.Rows(lnRowIndex).Item(strColumnName)))))
                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), 0, dtGeneral.Rows(lnRowIndex).Item(strColumnName))))
                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), 0, dtGeneral.Rows(lnRowIndex).Item(strColumnName))))
                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    ' Percent and pure values are stored as whole percentages and
                                    ' divided by 100, so 12.5 is written as 0.125.
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), 0, dtGeneral.Rows(lnRowIndex).Item(strColumnName))) * 0.01)
                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), 0, dtGeneral.Rows(lnRowIndex).Item(strColumnName))) * 0.01)
                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), 0, dtGeneral.Rows(lnRowIndex).Item(strColumnName))))
                                Case "xbrli:dateItemType"
                                    ' An empty date cell leaves the element empty; otherwise the
                                    ' text is parsed by CDate, which uses the current culture, and
                                    ' written as yyyy-MM-dd.
                                    If IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName)) <> "" Then
                                        textWriter.WriteString(CDate(CStr(dtGeneral.Rows(lnRowIndex).Item(strColumnName))).ToString("yyyy-MM-dd"))
                                    End If
                                Case "xbrli:booleanItemType"
                                    ' Only TRUE, 1, YES or Y, in any case and trimmed, give
                                    ' "true"; anything else, including an empty cell, gives
                                    ' "false".
                                    Select Case UCase(CStr(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName))).Trim)
                                        Case "TRUE", "1", "YES", "Y"
                                            strDecimalItemType = "true"
                                        Case Else
                                            strDecimalItemType = "false"
                                    End Select
                                    textWriter.WriteString(strDecimalItemType)
                                Case "nonnum:textBlockItemType"
                                    ' Cells starting with "{\" are loaded as RTF and other text as
                                    ' plain text, so rDisclosure.Rtf always holds RTF for the
                                    ' conversion below.
                                    If IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName)).ToString.StartsWith("{\") Then
                                        rDisclosure.Rtf = IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName))
                                    Else
                                        rDisclosure.Text = IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName))
                                    End If
                                    ' Blank disclosure text leaves the text-block element empty.
                                    If rDisclosure.Text.Trim <> "" Then
                                        ' When ConvertToHTMLFile returns nothing, RTFtoHTML output
                                        ' is saved to a numbered temp file, loaded in a hidden
                                        ' WebBrowser, and its DocumentText is written once loading
                                        ' completes.
                                        If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                            rtfConvertToHTML = New RTFtoHTML
                                            rtfConvertToHTML.rtf = rDisclosure.Rtf
                                            System.IO.File.WriteAllText(System.Windows.Forms.Application.StartupPath & "\Temp\TPDisclosureCY" & TPXBRL.lnDisclosure.ToString & ".htm", rtfConvertToHTML.html)
                                            wb = New WebBrowser
                                            wb.Visible = False
                                            wb.Navigate(System.Windows.Forms.Application.StartupPath & "\Temp\TPDisclosureCY" & TPXBRL.lnDisclosure.ToString & ".htm")

                                            ' DoEvents keeps the message loop running so the
                                            ' browser can reach Complete; other form events can
                                            ' also run meanwhile.
                                            Do While wb.ReadyState <> WebBrowserReadyState.Complete
                                                System.Windows.Forms.Application.DoEvents()
                                            Loop

                                            textWriter.WriteString(wb.DocumentText)
                                            ' The shared counter gives each temp disclosure file a
                                            ' new name on later calls.
                                            TPXBRL.lnDisclosure = TPXBRL.lnDisclosure + 1
                                            wb.Stop()
                                            wb.Dispose()
                                        Else
                                            textWriter.WriteString(TPXBRL.CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                        End If
                                    End If
                                Case Else
                                    ' Other types are written as trimmed text after
                                    ' ReplaceSpecialCharacter.
                                    textWriter.WriteString(TPXBRL.ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtGeneral.Rows(lnRowIndex).Item(strColumnName)), "", dtGeneral.Rows(lnRowIndex).Item(strColumnName))).Trim))
                            End Select
                            textWriter.WriteEndElement()
                            ' The element is now closed, so the error handler must not close it
                            ' again.
                            w_flgOpened = False
                            'Insert Element TAG Details into Database table
                            w_objDataRow = dtElementTaging.NewRow
                            w_objDataRow("ElementName") = strExtendedElement
                            w_objDataRow("TAGName") = "TAG" & lnTAG.ToString
                            w_objDataRow("ContextRefence") = StrElement
                            w_objDataRow("TableName") = strTableName
                            w_objDataRow("CompanyID") = TPXBRL.intCompanyID
                            dtElementTaging.Rows.Add(w_objDataRow)
                        End If
                    End If
                End If
' Target used to skip opening columns in the first year of filing.
NextColumn:
            Next
' Target used to skip rows that fail the condition-column filter.
NextRecord:
        Next
Exit_Handler:
        Exit Sub
Err_Handler:
        ' Shows the raw error, closes any half-written element so the XML stays well-formed, shows
        ' a message naming the table, then Resume clears the error and leaves the routine.
        MsgBox(Err.Description)
        If w_flgOpened Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume Exit_Handler
    End Sub
End Class
