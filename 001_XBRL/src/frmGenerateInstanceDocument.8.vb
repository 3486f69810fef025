Imports System.Data.OleDb
Imports FarPoint.Win.Spread.CellType
Imports System.Windows.Forms.DialogResult
Imports System.Xml
Imports System.IO
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win
Imports FarPoint.Excel
Imports System.Object
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Writes up to two facts for one element, current year first and then previous year, each with
    ''' its own context, decimals and unit. lnTAG is the caller's running counter, passed ByRef so
    ''' that every "TAG" id stays unique across all calls for the document. Each fact written also
    ''' adds one row to dtElementTaging.
    ''' </summary>
    Private Sub WriteTaxonomyElement(ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strElementName As String, ByVal strCY As String, ByVal strPY As String, Optional ByVal strInstanceDurationName As String = "")
        ' Any failure jumps to ErrorHandler, which abandons the rest of this element. If the
        ' current-year fact fails, no previous-year fact is written either.
        On Error GoTo ErrorHandler
        ' Set to True between WriteStartElement and WriteEndElement of each fact. ErrorHandler
        ' reads it to decide whether an open start tag must be closed before the method gives up
        ' on this element.
        Dim blnTaxonomyElement As Boolean
        ' Starts False and is set only when dtMandatory has a row for the stripped element name.
        ' The current-year and previous-year branches both read the same flag, so one listing
        ' makes the element mandatory for both years.
        Dim blnMandatory As Boolean = False
        ' One row variable serves every tagging row. Each use takes a fresh NewRow from
        ' dtElementTaging and fills ElementName, TAGName, ContextRefence and CompanyID before
        ' adding it.
        Dim drTaging As DataRow
        ' Holds the context id used as contextRef and stored in the tagging row. Each fact resets
        ' it to "" first, so an id chosen for the current-year fact cannot carry over into the
        ' previous-year fact.
        Dim strDuration As String
        ' In the mandatory branches this receives the DataType column, not a period. It is
        ' compared against the numeric type names to decide whether an empty value may still
        ' produce a fact.
        Dim strPeriod As String
        Dim strElement As String
        Dim strPrefix As String
        ' The WebBrowser locals declared inside the text-block cases are out of scope in
        ' ErrorHandler. Each case therefore stores its browser here, and the handler disposes
        ' whatever is still referenced when an error interrupts the conversion.
        Dim wbPendingBrowser As WebBrowser = Nothing

        ' The lengths 8, 8, 16 and 25 are the suffix lengths, hyphen included, so "X-Brought
        ' Forward" becomes "X". Only "-Opening" and "-Closing" later change the chosen instant.
        ' The other two suffixes are just stripped.
        If strElementName.EndsWith("-Opening") = True Then
            ' For example "Inventories-Opening" (19 characters) gives Substring(0, 11), which is
            ' "Inventories". strElementName keeps the suffix and is tested again later, because
            ' strElement no longer says which instant applies.
            strElement = strElementName.Substring(0, strElementName.Length - 8)
        ElseIf strElementName.EndsWith("-Closing") = True Then
            ' "-Closing" is also eight characters long, so the same cut applies. For example
            ' "Cash-Closing" becomes "Cash".
            strElement = strElementName.Substring(0, strElementName.Length - 8)
        ElseIf strElementName.EndsWith("-Brought Forward") = True Then
            ' For example "Surplus-Brought Forward" (23 characters) gives Substring(0, 7), which
            ' is "Surplus". Later this name is treated as a plain instant.
            strElement = strElementName.Substring(0, strElementName.Length - 16)
        ElseIf strElementName.EndsWith("-Carried to Balance Sheet") = True Then
            ' For example "Profit-Carried to Balance Sheet" loses its 25-character suffix and
            ' becomes "Profit", which is then looked up in dtTaxonomy like any other name.
            strElement = strElementName.Substring(0, strElementName.Length - 25)
        Else
            ' A name with none of the four suffixes is looked up unchanged. It later gets the
            ' plain current-year or previous-year context for its period type.
            strElement = strElementName
        End If
        ' The stripped name must exist in dtTaxonomy, or the (0) index throws and the handler
        ' reports it with nothing written. The name sits inside a quoted filter, so it must not
        ' contain a single quote.
        strPrefix = dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("Prefix")

        ' When intNatureOfReport is 0, elements for which ISConsolidated returns True produce no
        ' facts for either year.
        If intNatureOfReport = 0 And ISConsolidated(strElement) Then Exit Sub

        ' Abstract elements never carry values, so only non-abstract elements get facts. The
        ' comparison is against the exact lowercase text "true".
        If dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("Abstract") <> "true" Then
            ' Being mandatory only matters when the value is zero, empty or non-numeric. It lets
            ' such elements through the branches below.
            If dtMandatory.Select("ElementName='" & strElement & "'").Length > 0 Then blnMandatory = True

            ' Val returns 0 for empty or non-numeric text, so those values fall to the mandatory
            ' or fallback branches. A non-mandatory numeric element whose current-year value is 0
            ' gets no current-year fact.
            If Val(strCY) <> 0 Then
                ' Cleared before the period type is examined. If PeriodType is neither value, this
                ' fact carries no contextRef and its tagging row stores an empty ContextRefence.
                strDuration = ""
                ' The counter is bumped before writing and is not rolled back on error. Ids can
                ' therefore have gaps but never repeat.
                lnTAG = lnTAG + 1
                ' Every lookup filters dtTaxonomy on the stripped name again and reads row 0. When
                ' several rows share the name, only the first row returned decides the prefix,
                ' abstract flag, period type and data type.
                If dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "duration" Then
                    ' A named duration gives a context id such as "D2020-Name" when strFY ends in
                    ' "2020". No context is created for it here, so the caller must already have
                    ' written that context.
                    If strInstanceDurationName <> "" Then
                        strDuration = "D" & Right(strFY, 4) & "-" & strInstanceDurationName
                    Else
                        ' CreateContextReferenceCYPY receives the same writer, so it is called
                        ' before WriteStartElement and anything it writes lands ahead of the fact,
                        ' not inside it. For example, strFY ending in "2020" requests "D" with
                        ' "2020", and the fact then refers to "D2020".
                        Call CreateContextReferenceCYPY("D", Right(strFY, 4), textWriter)
                        strDuration = "D" & Right(strFY, 4)
                    End If
                ElseIf dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "instant" Then
                    ' An opening balance is stated at the previous year's closing instant. For
                    ' example, strPreviousYear ending in "2019" gives "I2019". Closing and plain
                    ' instants use the current year, giving "I2020".
                    If strElementName.EndsWith("-Opening") = True Then
                        Call CreateContextReferenceCYPY("I", Right(strPreviousYear, 4), textWriter)
                        strDuration = "I" & Right(strPreviousYear, 4)

                    ElseIf strElementName.EndsWith("-Closing") = True Then
                        ' Closing balances take the current year's instant, which gives the same
                        ' result as the plain case below.
                        Call CreateContextReferenceCYPY("I", Right(strFY, 4), textWriter)
                        strDuration = "I" & Right(strFY, 4)
                    Else
                        ' Plain instants here include names stripped of "-Brought Forward" or
                        ' "-Carried to Balance Sheet". Their current-year fact therefore sits at
                        ' the current year's instant, for example "I2020".
                        Call CreateContextReferenceCYPY("I", Right(strFY, 4), textWriter)
                        strDuration = "I" & Right(strFY, 4)
                    End If

                End If

                ' XmlTextWriter accepts attributes only before any content. Every
                ' WriteAttributeString below, unitRef included, must stay ahead of the WriteString
                ' for the value.
                textWriter.WriteStartElement(strPrefix & ":" & strElement)
                ' The flag is set right after the start tag so the handler knows an element is
                ' open and must be closed.
                blnTaxonomyElement = True
                ' The counter was bumped just above. With lnTAG at 41 on entry, this fact gets id
                ' "TAG42" and the caller sees 42 afterwards.
                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)

                ' Precision depends on the data type. Monetary and share counts use the caller's
                ' strDecimals, percentages "4", decimal and pure "2", and per-share "INF". Date,
                ' text and boolean facts get no decimals attribute.
                Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                    Case "xbrli:monetaryItemType"
                        ' strDecimals is written verbatim for monetary and share facts. Nothing
                        ' here checks that it is a number or "INF".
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

                ' strDuration stays empty only when PeriodType is neither "duration" nor
                ' "instant". In that case no contextRef is written.
                If strDuration <> "" Then textWriter.WriteAttributeString("contextRef", strDuration)

                ' The data type is looked up again for the unit and the value. This Select and the
                ' decimals Select above must use the same type names, or a type present in only
                ' one gets a decimals attribute without a unit, or the reverse.
                Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                    Case "xbrli:monetaryItemType"
                        ' Monetary and decimal facts both use unit "INR", per-share facts
                        ' "INRPerShare", percent and pure facts "Pure", and shares "Shares". Date,
                        ' text-block, boolean and other facts get no unitRef.
                        textWriter.WriteAttributeString("unitRef", "INR")
                        ' Monetary values pass through ConvertToActualAmount with the company's
                        ' rounding level. The other numeric types are written exactly as Val
                        ' returns them.
                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strCY)))
                    Case "xbrli:decimalItemType"
                        textWriter.WriteAttributeString("unitRef", "INR")
                        ' Val returns a Double, which is converted to text for WriteString, so an
                        ' entry of "12.50" is written as "12.5".
                        textWriter.WriteString(Val(strCY))
                    Case "num:perShareItemType"
                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                        textWriter.WriteString(Val(strCY))
                    Case "num:percentItemType"
                        textWriter.WriteAttributeString("unitRef", "Pure")
                        ' Percentages are stored as fractions, so an entered 12.5 is written as
                        ' 0.125.
                        textWriter.WriteString(Val(strCY) * 0.01)
                    ' Pure items use the same scaling as percentages, so an entered 50 becomes 0.5
                    ' with decimals "2".
                    Case "xbrli:pureItemType"
                        textWriter.WriteAttributeString("unitRef", "Pure")
                        textWriter.WriteString(Val(strCY) * 0.01)
                    Case "xbrli:sharesItemType"
                        textWriter.WriteAttributeString("unitRef", "Shares")
                        textWriter.WriteString(Val(strCY))
                    ' Date facts get neither decimals nor unitRef. A date typed as "31/03/2020"
                    ' reaches this first branch because Val reads the leading 31, which is not
                    ' zero.
                    Case "xbrli:dateItemType"
                        ' CDate parses with the current culture. An unparseable date throws after
                        ' the start tag, and the handler then closes the element without adding a
                        ' tagging row.
                        textWriter.WriteString(CDate(strCY).ToString("yyyy-MM-dd"))
                    Case "nonnum:textBlockItemType"
                        ' A browser is created for every text-block fact. This happens even when
                        ' the ConvertToHTML path is taken and the browser is never navigated.
                        Dim wbWebBrowser As New WebBrowser
                        wbPendingBrowser = wbWebBrowser

                        ' Text beginning with "{\" is loaded as RTF and anything else as plain
                        ' text. Either way, rDisclosure.Rtf then holds RTF for the converters.
                        If strCY.ToString.StartsWith("{\") = True Then
                            ' rDisclosure is a single shared control, so each text block
                            ' overwrites what the previous one left. Its Rtf property is read back
                            ' right after being set from strCY.
                            rDisclosure.Rtf = strCY
                        Else
                            rDisclosure.Text = strCY
                        End If

                        ' For a blank disclosure the element has already been opened, so it is
                        ' written empty and still tagged.
                        If rDisclosure.Text.Trim <> "" Then
                            ' The RTFtoHTML and hidden WebBrowser path runs only when
                            ' ConvertToHTML returns blank output.
                            If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                ' RTFtoHTML is the second converter. It is used only when the
                                ' first one returns nothing but whitespace.
                                Dim rtChild As RTFtoHTML = New RTFtoHTML
                                rtChild.rtf = rDisclosure.Rtf

                                ' The Temp folder under the startup path must exist, or
                                ' WriteAllText throws into the handler. lnDisclosure makes each
                                ' file name distinct, and current-year files use the "CY" prefix.
                                File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", rtChild.html)
                                ' The browser is never placed on a form. It exists only to load
                                ' the generated page and hand back its DocumentText.
                                wbWebBrowser.Visible = False
                                ' The browser loads the file just written, so this path must match
                                ' the WriteAllText path exactly, including the "CY" prefix and the
                                ' current lnDisclosure value.
                                wbWebBrowser.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                ' Pumping messages lets the hidden browser finish loading the
                                ' file. The method blocks here until ReadyState reports Complete.
                                Do While wbWebBrowser.ReadyState <> WebBrowserReadyState.Complete
                                    ' DoEvents lets other queued window messages run, so form
                                    ' events can fire while the document is being generated.
                                    Application.DoEvents()
                                Loop

                                ' WriteString escapes markup, so the HTML ends up as escaped text
                                ' inside the fact, not as child XML elements.
                                textWriter.WriteString(wbWebBrowser.DocumentText)
                                ' The counter is bumped only after the page text has been written.
                                ' If a step before this fails, the next text block reuses the same
                                ' number and WriteAllText replaces that file.
                                lnDisclosure = lnDisclosure + 1
                                wbWebBrowser.Stop()
                                wbWebBrowser.Dispose()
                            Else
                                ' The first converter runs twice on the same RTF, once to test for
                                ' blank output and once to produce the text. Its trimmed result
                                ' passes through CleanHtml before WriteString escapes it.
                                textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                            End If
                        End If
                        ' Reached on both conversion paths and for blank disclosures. Clearing
                        ' wbPendingBrowser afterwards keeps the handler away from this browser if
                        ' a later step fails.
                        wbWebBrowser.Dispose()
                        wbPendingBrowser = Nothing
                    ' For example "yes", "Y" and "1" all become "true", while "No", "0" and "N/A"
                    ' become "false".
                    Case "xbrli:booleanItemType"
                        ' After UCase, only "TRUE", "1", "YES" and "Y" count as true, in any
                        ' letter case. Every other value, empty included, is written as "false".
                        Select Case UCase(strCY)
                            Case "TRUE", "1", "YES", "Y", "True", "Yes"
                                textWriter.WriteString("true")
                            Case Else
                                textWriter.WriteString("false")
                        End Select
                    ' For example, a string item holding "Not applicable" goes through
                    ' ReplaceSpecialCharacter and is written with no decimals or unitRef.
                    Case Else
                        ' All remaining types, such as string items, are written as text after
                        ' ReplaceSpecialCharacter.
                        textWriter.WriteString(ReplaceSpecialCharacter(strCY))

                End Select
                ' Closing the element and clearing the flag must happen together, so the handler
                ' never closes an element twice.
                textWriter.WriteEndElement()
                blnTaxonomyElement = False

                ' The tagging row is added only after the element is closed, so a failed fact
                ' never gets a row. "ContextRefence" is the column name as the table defines it.
                drTaging = dtElementTaging.NewRow
                ' Opening, closing and plain variants of one concept therefore share an
                ' ElementName in dtElementTaging. They differ only in TAGName and ContextRefence.
                drTaging("ElementName") = strElement
                drTaging("TAGName") = "TAG" & lnTAG.ToString
                ' For a named duration this stores the id with the duration name attached. For an
                ' unrecognised PeriodType it stores "".
                drTaging("ContextRefence") = strDuration
                drTaging("CompanyID") = intCompanyID
                ' Rows.Add appends to dtElementTaging, which gains one row for every fact that
                ' closes without error.
                dtElementTaging.Rows.Add(drTaging)
            ElseIf blnMandatory = True Then
                ' Reached only when Val(strCY) is 0 and the element is listed in dtMandatory.
                ' strCY here is therefore "", "0", or text without a leading number.
                strPeriod = dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                ' The element is skipped only when strCY is empty and the type is none of
                ' monetary, percent, decimal, per-share or shares. Numeric mandatory elements are
                ' always written, and non-numeric ones only when a value exists.
                If (strCY = "" And strPeriod <> ("xbrli:monetaryItemType")) And (strPeriod <> ("num:percentItemType")) And (strPeriod <> ("xbrli:decimalItemType")) And (strPeriod <> ("num:perShareItemType")) And (strPeriod <> ("xbrli:sharesItemType")) Then
                Else
                    ' For the numeric types an empty or zero value is written as Val("") = 0. The
                    ' required element therefore appears with a zero amount.
                    lnTAG = lnTAG + 1
                    ' From here the mandatory branch repeats the context, attribute and value
                    ' steps of the first branch. A change to how facts are written must be made in
                    ' all six copies, three per year.
                    strDuration = ""
                    If dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "duration" Then

                        ' The test is written the other way round from the first branch but
                        ' chooses the same context ids.
                        If strInstanceDurationName = "" Then
                            Call CreateContextReferenceCYPY("D", Right(strFY, 4), textWriter)
                            strDuration = "D" & Right(strFY, 4)
                        Else
                            strDuration = "D" & Right(strFY, 4) & "-" & strInstanceDurationName
                        End If
                    ElseIf dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "instant" Then
                        If strElementName.EndsWith("-Opening") = True Then
                            Call CreateContextReferenceCYPY("I", Right(strPreviousYear, 4), textWriter)
                            strDuration = "I" & Right(strPreviousYear, 4)
                        ElseIf strElementName.EndsWith("-Closing") = True Then
                            Call CreateContextReferenceCYPY("I", Right(strFY, 4), textWriter)
                            strDuration = "I" & Right(strFY, 4)
                        Else
                            Call CreateContextReferenceCYPY("I", Right(strFY, 4), textWriter)
                            strDuration = "I" & Right(strFY, 4)
                        End If
                    End If

                    ' The prefix comes from the same dtTaxonomy lookup as in the first branch, so
                    ' the qualified name matches for both years.
                    textWriter.WriteStartElement(strPrefix & ":" & strElement)
                    blnTaxonomyElement = True
                    textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)

                    Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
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

                    If strDuration <> "" Then textWriter.WriteAttributeString("contextRef", strDuration)

                    ' For example, a mandatory monetary element with strCY "" reaches here. Val
                    ' gives 0, and ConvertToActualAmount receives 0 with the company's rounding
                    ' level.
                    Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                        Case "xbrli:monetaryItemType"
                            textWriter.WriteAttributeString("unitRef", "INR")
                            textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strCY)))
                        Case "xbrli:decimalItemType"
                            textWriter.WriteAttributeString("unitRef", "INR")
                            textWriter.WriteString(Val(strCY))
                        Case "num:perShareItemType"
                            textWriter.WriteAttributeString("unitRef", "INRPerShare")
                            textWriter.WriteString(Val(strCY))
                        Case "num:percentItemType"
                            textWriter.WriteAttributeString("unitRef", "Pure")
                            ' For example, a mandatory percent element with strCY "0" is written
                            ' as 0 * 0.01, that is "0", with decimals "4".
                            textWriter.WriteString(Val(strCY) * 0.01)
                        Case "xbrli:pureItemType"
                            textWriter.WriteAttributeString("unitRef", "Pure")
                            textWriter.WriteString(Val(strCY) * 0.01)
                        Case "xbrli:sharesItemType"
                            textWriter.WriteAttributeString("unitRef", "Shares")
                            textWriter.WriteString(Val(strCY))
                        Case "xbrli:dateItemType"
                            ' A date reaches here only with a non-empty value, since empty
                            ' non-numeric mandatory elements were skipped above. Text such as
                            ' "N/A" cannot be parsed and sends control to the handler.
                            textWriter.WriteString(CDate(strCY).ToString("yyyy-MM-dd"))
                        Case "nonnum:textBlockItemType"
                            Dim wbWebBrowser As New WebBrowser
                            wbPendingBrowser = wbWebBrowser
                            ' Non-empty text-block content, RTF beginning with "{\" included, can
                            ' arrive here because Val of such text is 0.
                            If strCY.ToString.StartsWith("{\") = True Then
                                rDisclosure.Rtf = strCY
                            Else
                                rDisclosure.Text = strCY
                            End If

                            If rDisclosure.Text.Trim <> "" Then
                                If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                    Dim rtChild As RTFtoHTML = New RTFtoHTML
                                    rtChild.rtf = rDisclosure.Rtf
                                    File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", rtChild.html)
                                    wbWebBrowser.Visible = False
                                    wbWebBrowser.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                    Do While wbWebBrowser.ReadyState <> WebBrowserReadyState.Complete
                                        Application.DoEvents()
                                    Loop

                                    ' As in the first branch, the page text is escaped by
                                    ' WriteString and ends up as text inside the fact.
                                    textWriter.WriteString(wbWebBrowser.DocumentText)
                                    lnDisclosure = lnDisclosure + 1
                                    wbWebBrowser.Stop()
                                    wbWebBrowser.Dispose()
                                Else
                                    textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                End If
                            End If
                            wbWebBrowser.Dispose()
                        Case "xbrli:booleanItemType"
                            ' For example, a mandatory boolean with strCY "0" is written here as
                            ' "false". A non-mandatory one with "0" writes nothing at all.
                            Select Case UCase(strCY)
                                Case "TRUE", "1", "YES", "Y", "True", "Yes"
                                    textWriter.WriteString("true")
                                Case Else
                                    textWriter.WriteString("false")
                            End Select
                        Case Else
                            ' Non-empty mandatory string items land here, for example "Nil", after
                            ' ReplaceSpecialCharacter.
                            textWriter.WriteString(ReplaceSpecialCharacter(strCY))
                    End Select

                    textWriter.WriteEndElement()
                    blnTaxonomyElement = False
                    drTaging = dtElementTaging.NewRow
                    drTaging("ElementName") = strElement
                    drTaging("TAGName") = "TAG" & lnTAG.ToString
                    drTaging("ContextRefence") = strDuration
                    drTaging("CompanyID") = intCompanyID
                    ' The tagging row records the mandatory fact exactly like one written from the
                    ' first branch.
                    dtElementTaging.Rows.Add(drTaging)
                End If
            ElseIf strCY.ToString <> "" And strCY.ToString <> "0" Then
                ' Reached when Val(strCY) is 0, the element is not mandatory, and strCY is neither
                ' "" nor "0". Examples are "0.00", "Yes" or an RTF disclosure.
                Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                    ' Monetary, percent and decimal values that evaluate to zero write no fact
                    ' here.
                    Case "xbrli:monetaryItemType", "num:percentItemType", "xbrli:decimalItemType"
                    ' Per-share, shares, pure and non-numeric types still pass through. For
                    ' example, "0.00" for a shares item is written as 0.
                    Case Else
                        lnTAG = lnTAG + 1
                        strDuration = ""
                        ' Named durations are honoured here as in the other current-year branches.
                        ' The caller must already have written that context.
                        If dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "duration" Then
                            If strInstanceDurationName = "" Then
                                Call CreateContextReferenceCYPY("D", Right(strFY, 4), textWriter)
                                strDuration = "D" & Right(strFY, 4)
                            Else
                                strDuration = "D" & Right(strFY, 4) & "-" & strInstanceDurationName
                            End If
                        ElseIf dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "instant" Then
                            If strElementName.EndsWith("-Opening") = True Then
                                Call CreateContextReferenceCYPY("I", Right(strPreviousYear, 4), textWriter)
                                strDuration = "I" & Right(strPreviousYear, 4)
                            ElseIf strElementName.EndsWith("-Closing") = True Then
                                Call CreateContextReferenceCYPY("I", Right(strFY, 4), textWriter)
                                strDuration = "I" & Right(strFY, 4)
                            Else
                                Call CreateContextReferenceCYPY("I", Right(strFY, 4), textWriter)
                                strDuration = "I" & Right(strFY, 4)
                            End If
                        End If

                        textWriter.WriteStartElement(strPrefix & ":" & strElement)
                        blnTaxonomyElement = True

                        textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                        ' Monetary, percent and decimal types never reach this point, so only
                        ' these two cases can add a decimals attribute.
                        Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                            ' Pure items get no decimals attribute in this branch, while the first
                            ' branch gives them "2".
                            Case "num:perShareItemType"
                                textWriter.WriteAttributeString("decimals", "INF")
                            Case "xbrli:sharesItemType"
                                textWriter.WriteAttributeString("decimals", strDecimals)
                        End Select

                        If strDuration <> "" Then textWriter.WriteAttributeString("contextRef", strDuration)

                        Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                            Case "xbrli:monetaryItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strCY)))
                            Case "xbrli:decimalItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                textWriter.WriteString(Val(strCY))
                            Case "num:perShareItemType"
                                textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                textWriter.WriteString(Val(strCY))
                            Case "num:percentItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                textWriter.WriteString(Val(strCY) * 0.01)
                            ' For example, "0.00" for a pure item is written as 0 * 0.01, that is
                            ' "0".
                            Case "xbrli:pureItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                textWriter.WriteString(Val(strCY) * 0.01)
                            Case "xbrli:sharesItemType"
                                textWriter.WriteAttributeString("unitRef", "Shares")
                                textWriter.WriteString(Val(strCY))
                            ' Dates spelled with a leading word, such as "March 31, 2020", give
                            ' Val 0. They are written from this branch through CDate and the
                            ' "yyyy-MM-dd" format.
                            Case "xbrli:dateItemType"
                                textWriter.WriteString(CDate(strCY).ToString("yyyy-MM-dd"))
                            ' RTF content starts with "{\", so Val returns 0 and a non-mandatory
                            ' RTF text block always arrives here, never in the first branch.
                            Case "nonnum:textBlockItemType"
                                Dim wbWebBrowser As New WebBrowser
                                wbPendingBrowser = wbWebBrowser
                                If strCY.ToString.StartsWith("{\") = True Then
                                    rDisclosure.Rtf = strCY
                                Else
                                    rDisclosure.Text = strCY
                                End If

                                If rDisclosure.Text.Trim <> "" Then
                                    If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                        Dim rtChild As RTFtoHTML = New RTFtoHTML
                                        rtChild.rtf = rDisclosure.Rtf
                                        File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", rtChild.html)

                                        wbWebBrowser.Visible = False
                                        wbWebBrowser.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                        Do While wbWebBrowser.ReadyState <> WebBrowserReadyState.Complete
                                            Application.DoEvents()
                                        Loop

                                        textWriter.WriteString(wbWebBrowser.DocumentText)
                                        lnDisclosure = lnDisclosure + 1
                                        wbWebBrowser.Stop()
                                        wbWebBrowser.Dispose()

                                    Else
                                        textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                    End If
                                End If
                                wbWebBrowser.Dispose()
                            ' "Yes" has Val 0, so a non-mandatory boolean answered "Yes" is
                            ' written from this branch as "true".
                            Case "xbrli:booleanItemType"
                                Select Case UCase(strCY)
                                    Case "TRUE", "1", "YES", "Y", "True", "Yes"
                                        textWriter.WriteString("true")
                                    Case Else
                                        textWriter.WriteString("false")
                                End Select
                            Case Else
                                ' For example, the string item "abc" is written here after
                                ' ReplaceSpecialCharacter.
                                textWriter.WriteString(ReplaceSpecialCharacter(strCY))
                        End Select

                        textWriter.WriteEndElement()
                        blnTaxonomyElement = False
                        drTaging = dtElementTaging.NewRow
                        drTaging("ElementName") = strElement
                        drTaging("TAGName") = "TAG" & lnTAG.ToString
                        drTaging("ContextRefence") = strDuration
                        drTaging("CompanyID") = intCompanyID
                        ' This is the last current-year fact the method can write. Control then
                        ' moves on to the previous-year checks.
                        dtElementTaging.Rows.Add(drTaging)
                End Select
            End If

            ' A "-Closing" element has no previous-year fact. Previous-year durations always use
            ' the plain "D" context, for example "D2019", even when strInstanceDurationName is
            ' given.
            If Val(strPY) <> 0 And strElementName.EndsWith("-Closing") = False Then
                ' Each year takes its own id. With lnTAG 10 on entry and both values present, the
                ' current-year fact is "TAG11", this one "TAG12", and the caller continues from
                ' 12.
                lnTAG = lnTAG + 1
                strDuration = ""
                ' The previous-year checks run whether or not a current-year fact was written, and
                ' they read only strPY.
                If dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "duration" Then
                    ' For example, strPreviousYear ending in "2019" gives the context "D2019".
                    Call CreateContextReferenceCYPY("D", Right(strPreviousYear, 4), textWriter)
                    strDuration = "D" & Right(strPreviousYear, 4)
                ElseIf dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "instant" Then
                    ' For an opening balance, the previous year's figure sits at the instant one
                    ' year earlier. For example, "2019" minus 1 gives "I2018". The four-character
                    ' text is converted to a number implicitly for the subtraction.
                    If strElementName.EndsWith("-Opening") = True Then
                        Call CreateContextReferenceCYPY("I", Val(Right(strPreviousYear, 4) - 1).ToString, textWriter)
                        strDuration = "I" & Val(Right(strPreviousYear, 4) - 1).ToString
                    Else
                        ' "-Closing" is excluded above, so this covers plain instants and the
                        ' stripped "-Brought Forward" and "-Carried to Balance Sheet" names. These
                        ' take the previous year's instant, for example "I2019".
                        Call CreateContextReferenceCYPY("I", Right(strPreviousYear, 4), textWriter)
                        strDuration = "I" & Right(strPreviousYear, 4)
                    End If
                End If

                ' The same prefixed element name is written as for the current year. Only id,
                ' contextRef and value differ.
                textWriter.WriteStartElement(strPrefix & ":" & strElement)
                blnTaxonomyElement = True

                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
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

                If strDuration <> "" Then textWriter.WriteAttributeString("contextRef", strDuration)

                ' The cases appear in a different order from the current-year branches, but each
                ' type gets the same unit and scaling.
                Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                    Case "xbrli:monetaryItemType"
                        textWriter.WriteAttributeString("unitRef", "INR")
                        ' Previous-year amounts use the same strCompanyLevelsOfRounding as the
                        ' current year, so both years are converted alike.
                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strPY)))
                    Case "xbrli:decimalItemType"
                        textWriter.WriteAttributeString("unitRef", "INR")
                        textWriter.WriteString(Val(strPY))
                    Case "num:percentItemType"
                        textWriter.WriteAttributeString("unitRef", "Pure")
                        textWriter.WriteString(Val(strPY) * 0.01)
                    Case "num:perShareItemType"
                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                        textWriter.WriteString(Val(strPY))
                    Case "xbrli:pureItemType"
                        textWriter.WriteAttributeString("unitRef", "Pure")
                        textWriter.WriteString(Val(strPY) * 0.01)
                    Case "xbrli:sharesItemType"
                        textWriter.WriteAttributeString("unitRef", "Shares")
                        textWriter.WriteString(Val(strPY))
                    Case "xbrli:dateItemType"
                        ' An unparseable previous-year date throws here, after the start tag. The
                        ' handler then closes the element, and no tagging row is added.
                        textWriter.WriteString(CDate(strPY).ToString("yyyy-MM-dd"))
                    Case "nonnum:textBlockItemType"
                        Dim wbWebBrowser As New WebBrowser
                        wbPendingBrowser = wbWebBrowser

                        If strPY.ToString.StartsWith("{\") = True Then
                            rDisclosure.Rtf = strPY
                        Else
                            rDisclosure.Text = strPY
                        End If

                        ' A blank previous-year disclosure still produces an empty element, which
                        ' is tagged like any other.
                        If rDisclosure.Text.Trim <> "" Then
                            If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                Dim rtChild As RTFtoHTML = New RTFtoHTML
                                rtChild.rtf = rDisclosure.Rtf
                                ' Previous-year files use the "PY" prefix but share the
                                ' lnDisclosure counter, so their names never collide with
                                ' current-year files.
                                File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm", rtChild.html)

                                wbWebBrowser.Visible = False
                                wbWebBrowser.Navigate(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm")
                                Do While wbWebBrowser.ReadyState <> WebBrowserReadyState.Complete
                                    Application.DoEvents()
                                Loop
                                textWriter.WriteString(wbWebBrowser.DocumentText)
                                ' The counter is shared with the current-year files, so the "CY"
                                ' and "PY" pages for one element carry different numbers.
                                lnDisclosure = lnDisclosure + 1
                                wbWebBrowser.Stop()
                                wbWebBrowser.Dispose()
                            Else
                                textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                            End If
                        End If
                        wbWebBrowser.Dispose()
                    Case "xbrli:booleanItemType"
                        ' The boolean mapping is the same as for the current year. Only "TRUE",
                        ' "1", "YES" and "Y" after UCase give "true".
                        Select Case UCase(strPY)
                            Case "TRUE", "1", "YES", "Y", "True", "Yes"
                                textWriter.WriteString("true")
                            Case Else
                                textWriter.WriteString("false")
                        End Select
                    Case Else
                        ' Other previous-year types are written as text after
                        ' ReplaceSpecialCharacter, as in the current-year branches.
                        textWriter.WriteString(ReplaceSpecialCharacter(strPY))
                End Select

                textWriter.WriteEndElement()
                blnTaxonomyElement = False
                drTaging = dtElementTaging.NewRow
                drTaging("ElementName") = strElement
                drTaging("TAGName") = "TAG" & lnTAG.ToString
                drTaging("ContextRefence") = strDuration
                drTaging("CompanyID") = intCompanyID
                ' A previous-year row differs from the current-year row for the same element only
                ' in TAGName and ContextRefence.
                dtElementTaging.Rows.Add(drTaging)
            ElseIf blnMandatory = True Then
                ' Reached when Val(strPY) is 0, or when the element ends in "-Closing" whatever
                ' strPY holds. This is why the suffix test is repeated below.
                strPeriod = dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                If (strPY = "" And strPeriod <> ("xbrli:monetaryItemType")) And (strPeriod <> ("num:percentItemType")) And (strPeriod <> ("xbrli:decimalItemType")) And (strPeriod <> ("num:perShareItemType")) And (strPeriod <> ("xbrli:sharesItemType")) Then
                    ' Leaving here ends the method with no message, the same as reaching
                    ' ExitHandler, since nothing follows the previous-year part.
                    Exit Sub
                Else
                    ' Even a mandatory "-Closing" element never gets a previous-year fact.
                    If strElementName.EndsWith("-Closing") = False Then
                        lnTAG = lnTAG + 1
                        strDuration = ""
                        If dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "duration" Then
                            Call CreateContextReferenceCYPY("D", Right(strPreviousYear, 4), textWriter)
                            strDuration = "D" & Right(strPreviousYear, 4)
                        ElseIf dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "instant" Then
                            If strElementName.EndsWith("-Opening") = True Then
                                ' For example, strPreviousYear "2019" gives "I2018" here too, for
                                ' a mandatory opening balance left blank or zero.
                                Call CreateContextReferenceCYPY("I", Val(Right(strPreviousYear, 4) - 1).ToString, textWriter)
                                strDuration = "I" & Val(Right(strPreviousYear, 4) - 1).ToString
                            Else
                                Call CreateContextReferenceCYPY("I", Right(strPreviousYear, 4), textWriter)
                                strDuration = "I" & Right(strPreviousYear, 4)
                            End If
                        End If

                        ' The start tag and the flag are set together here as in every branch, so
                        ' a failure from this point is closed by the handler.
                        textWriter.WriteStartElement(strPrefix & ":" & strElement)
                        blnTaxonomyElement = True

                        textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                        Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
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

                        If strDuration <> "" Then textWriter.WriteAttributeString("contextRef", strDuration)

                        Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                            Case "xbrli:monetaryItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                ' For example, a blank mandatory previous-year amount is written
                                ' as 0 through ConvertToActualAmount, under the previous-year
                                ' context.
                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strPY)))
                            Case "xbrli:decimalItemType"
                                textWriter.WriteAttributeString("unitRef", "INR")
                                textWriter.WriteString(Val(strPY))
                            Case "num:percentItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                textWriter.WriteString(Val(strPY) * 0.01)
                            Case "num:perShareItemType"
                                textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                textWriter.WriteString(Val(strPY))
                            Case "xbrli:pureItemType"
                                textWriter.WriteAttributeString("unitRef", "Pure")
                                textWriter.WriteString(Val(strPY) * 0.01)
                            Case "xbrli:sharesItemType"
                                textWriter.WriteAttributeString("unitRef", "Shares")
                                textWriter.WriteString(Val(strPY))
                            Case "xbrli:dateItemType"
                                textWriter.WriteString(CDate(strPY).ToString("yyyy-MM-dd"))
                            Case "nonnum:textBlockItemType"
                                Dim wbWebBrowser As New WebBrowser
                                wbPendingBrowser = wbWebBrowser
                                ' The Boolean is compared through its text form, which selects RTF
                                ' in the same cases as the other blocks.
                                Dim blnValue As Boolean = strPY.ToString.StartsWith("{\")
                                If blnValue.ToString = True Then
                                    rDisclosure.Rtf = strPY
                                Else
                                    rDisclosure.Text = strPY
                                End If

                                If rDisclosure.Text.Trim <> "" Then
                                    If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                        Dim rtChild As RTFtoHTML = New RTFtoHTML
                                        rtChild.rtf = rDisclosure.Rtf
                                        ' The "PY" file name here follows the same pattern as the
                                        ' other previous-year branch, keyed by the shared
                                        ' lnDisclosure.
                                        File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm", rtChild.html)

                                        wbWebBrowser.Visible = False
                                        wbWebBrowser.Navigate(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm")
                                        Do While wbWebBrowser.ReadyState <> WebBrowserReadyState.Complete
                                            Application.DoEvents()
                                        Loop
                                        textWriter.WriteString(wbWebBrowser.DocumentText)
                                        lnDisclosure = lnDisclosure + 1
                                        wbWebBrowser.Stop()
                                        wbWebBrowser.Dispose()
                                    Else
                                        textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                    End If
                                End If
                                wbWebBrowser.Dispose()
                            Case "xbrli:booleanItemType"
                                Select Case UCase(strPY)
                                    Case "TRUE", "1", "YES", "Y", "True", "Yes"
                                        textWriter.WriteString("true")
                                    Case Else
                                        textWriter.WriteString("false")
                                End Select
                            Case Else
                                textWriter.WriteString(ReplaceSpecialCharacter(strPY))
                        End Select

                        ' After this the mandatory previous-year fact is complete and its tagging
                        ' row follows.
                        textWriter.WriteEndElement()
                        blnTaxonomyElement = False
                        drTaging = dtElementTaging.NewRow
                        drTaging("ElementName") = strElement
                        drTaging("TAGName") = "TAG" & lnTAG.ToString
                        drTaging("ContextRefence") = strDuration
                        drTaging("CompanyID") = intCompanyID
                        dtElementTaging.Rows.Add(drTaging)
                    End If
                End If
            ElseIf strPY.ToString <> "" And strPY.ToString <> "0" Then
                ' A "-Closing" element with a non-zero strPY fails the first previous-year test
                ' and, when not mandatory, can land here. The suffix is therefore checked again.
                If strElementName.EndsWith("-Closing") = False Then
                    ' As for the current year, monetary, percent and decimal values that Val reads
                    ' as 0 write no previous-year fact in this branch.
                    Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                        Case "xbrli:monetaryItemType", "num:percentItemType", "xbrli:decimalItemType"
                        Case Else
                            lnTAG = lnTAG + 1
                            strDuration = ""
                            If dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "duration" Then
                                Call CreateContextReferenceCYPY("D", Right(strPreviousYear, 4), textWriter)
                                strDuration = "D" & Right(strPreviousYear, 4)
                            ElseIf dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("PeriodType") = "instant" Then
                                If strElementName.EndsWith("-Opening") = True Then
                                    ' For example, an opening balance with strPreviousYear "2019"
                                    ' and text content is placed at "I2018".
                                    Call CreateContextReferenceCYPY("I", Val(Right(strPreviousYear, 4) - 1).ToString, textWriter)
                                    strDuration = "I" & Val(Right(strPreviousYear, 4) - 1).ToString
                                Else
                                    Call CreateContextReferenceCYPY("I", Right(strPreviousYear, 4), textWriter)
                                    strDuration = "I" & Right(strPreviousYear, 4)
                                End If
                            End If

                            textWriter.WriteStartElement(strPrefix & ":" & strElement)
                            blnTaxonomyElement = True

                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            ' This branch uses the same two decimals cases as the current-year
                            ' fallback, so pure items again get no decimals attribute.
                            Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("decimals", "INF")
                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("decimals", strDecimals)
                            End Select

                            If strDuration <> "" Then textWriter.WriteAttributeString("contextRef", strDuration)

                            Select Case dtTaxonomy.Select("ElementName='" & strElement & "'")(0)("DataType")
                                Case "xbrli:monetaryItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strPY)))
                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(strPY))
                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(strPY) * 0.01)
                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(strPY))
                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(strPY) * 0.01)
                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(strPY))
                                Case "xbrli:dateItemType"
                                    textWriter.WriteString(CDate(strPY).ToString("yyyy-MM-dd"))
                                ' Non-mandatory previous-year RTF disclosures always arrive here,
                                ' because Val of text beginning with "{\" is 0.
                                Case "nonnum:textBlockItemType"
                                    Dim wbWebBrowser As New WebBrowser
                                    wbPendingBrowser = wbWebBrowser

                                    If strPY.ToString.StartsWith("{\") = True Then
                                        rDisclosure.Rtf = strPY
                                    Else
                                        rDisclosure.Text = strPY
                                    End If

                                    If rDisclosure.Text.Trim <> "" Then
                                        If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                            Dim rtChild As RTFtoHTML = New RTFtoHTML
                                            rtChild.rtf = rDisclosure.Rtf
                                            File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm", rtChild.html)

                                            wbWebBrowser.Visible = False
                                            wbWebBrowser.Navigate(Application.StartupPath & "\Temp\TPDisclosurePY" & lnDisclosure.ToString & ".htm")
                                            Do While wbWebBrowser.ReadyState <> WebBrowserReadyState.Complete
                                                Application.DoEvents()
                                            Loop
                                            textWriter.WriteString(wbWebBrowser.DocumentText)
                                            lnDisclosure = lnDisclosure + 1
                                            wbWebBrowser.Stop()
                                            wbWebBrowser.Dispose()
                                        Else
                                            textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                        End If
                                    End If
                                    wbWebBrowser.Dispose()
                                Case "xbrli:booleanItemType"
                                    ' For example, a non-mandatory previous-year "Yes" is written
                                    ' as "true" from this branch.
                                    Select Case UCase(strPY)
                                        Case "TRUE", "1", "YES", "Y", "True", "Yes"
                                            textWriter.WriteString("true")
                                        Case Else
                                            textWriter.WriteString("false")
                                    End Select
                                Case Else
                                    textWriter.WriteString(ReplaceSpecialCharacter(strPY))
                            End Select

                            textWriter.WriteEndElement()
                            blnTaxonomyElement = False
                            drTaging = dtElementTaging.NewRow
                            drTaging("ElementName") = strElement
                            drTaging("TAGName") = "TAG" & lnTAG.ToString
                            drTaging("ContextRefence") = strDuration
                            drTaging("CompanyID") = intCompanyID
                            ' This is the last fact the method can write for an element.
                            dtElementTaging.Rows.Add(drTaging)
                    End Select
                End If
            End If
        End If

' Normal completion falls through to this label. The Exit Sub keeps that path out of ErrorHandler.
ExitHandler:
        Exit Sub
' Reached from any runtime error after On Error GoTo, such as a missing dtTaxonomy row, a context
' call, CDate, or the file and browser steps.
ErrorHandler:
        ' Closing the open element keeps the XML balanced, so later elements can still be written
        ' after a failed fact.
        If blnTaxonomyElement = True Then textWriter.WriteEndElement()
        ' Disposes a browser left by an interrupted text-block conversion, so a failure partway
        ' through does not leave a hidden WebBrowser alive.
        If wbPendingBrowser IsNot Nothing Then wbPendingBrowser.Dispose()
        ' The message reports the element name as passed in, suffix included, together with the
        ' error text.
        MsgBox("There is some problem in writing the Element" & strElementName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Resuming at ExitHandler clears the error and ends this element. Any facts not yet
        ' written for it are skipped, and the caller continues with the next element.
        Resume ExitHandler
    End Sub
End Class
