' Builds a plain-text report of the gas calculator's inputs, results and conditions, and handles
' the report, gas-table and file menu commands. BuildReport reads gridGases, gridResults,
' gridResultsUnits, gridFlowDropout, txtErrors and the pressure and temperature controls. Partway
' through, it calls FlashSideStream(True); it saves column 6 of gridGases before that call and
' writes it back at the end. Normalizing and pasting rescale or replace column 3 or 6 of gridGases
' and then call Recalculate. Column copy and paste move one gas-grid column through the clipboard
' as text, one line per row.
Imports ACI_Message_Box
Imports UnitConversion
Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every field is right-justified by prefixing spaces and keeping the rightmost N characters,
    ''' so longer text is cut on its left. For example, "CH4" at width 15 becomes 12 spaces plus
    ''' "CH4", while "12345678901234567" becomes "345678901234567". Delim is written after most
    ''' fields, so each line can end with a delimiter.
    ''' </summary>
    Private Function BuildReport(Delim As String) As String
        Dim strReport As String
        Dim i As Integer
        Dim lineStarted As Boolean
        Dim lineHasData As Boolean
        Dim TempString As String
        ' VB array bounds are inclusive, so this holds RowCount + 1 slots, one per gas row plus
        ' one that stays unused.
        Dim savedSideStream(gridGases.RowCount) As String

        strReport = "Created with Version: " & My.Application.Info.Version.ToString & vbNewLine
        ' The number shown is the combo's zero-based index plus one, so with no selection it reads
        ' 0.
        strReport &= "Gas Process #" & (cmbProcessNum.SelectedIndex + 1) & vbNewLine
        If optDetailed.Checked Then
            strReport &= "ProSim Detailed Mode" & vbNewLine & vbNewLine
        Else
            strReport &= "ProSim Lite Mode" & vbNewLine & vbNewLine
        End If
        strReport &= "Relative Humidity: " & cmbRelHumidity.Text & vbNewLine & vbNewLine
        strReport &= "Input Gases:" & vbNewLine
        strReport &= "============" & vbNewLine
        With gridGases
            TempString = ""
            ' The header covers gas columns 0, 1, 2, 3 and 6. Newlines inside header text become
            ' spaces so that the header stays on one report line.
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(0).HeaderText, 15) & Delim & Microsoft.VisualBasic.Right(Space(15) & .Columns(1).HeaderText, 15) & Delim
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(2).HeaderText, 15) & Delim & Microsoft.VisualBasic.Right(Space(15) & .Columns(3).HeaderText, 15) & Delim
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(6).HeaderText, 15)
            TempString = TempString.Replace(vbNewLine, " ")
            strReport &= TempString & vbNewLine
            strReport = strReport & StrDup(100, "=") & vbNewLine

            ' A row is printed only when column 3 or column 6 is above zero, and a row with
            ' neither is skipped entirely. A row with column 3 set prints four fields at width 15.
            ' If column 6 is also set, it is added at width 21.
            For i = 0 To .RowCount - 1
                lineStarted = False
                lineHasData = False
                If AppUtilities.ParseFloatOrZero(.Item(3, i).Value) > 0 Then
                    lineStarted = True
                    lineHasData = True
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(0, i).Value, 15) & Delim
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(1, i).Value, 15) & Delim
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(2, i).Value, 15) & Delim
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(3, i).Value, 15) & Delim
                End If
                ' When only column 6 is set, the identifying fields are widened to 21 and the
                ' column 6 value fills the fourth field, so these rows do not line up with rows
                ' that have column 3.
                If AppUtilities.ParseFloatOrZero(.Item(6, i).Value) > 0 Then
                    If lineStarted = False Then
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(0, i).Value, 21) & Delim
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(1, i).Value, 21) & Delim
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(2, i).Value, 21) & Delim
                    End If

                    strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(6, i).Value, 21) & Delim
                    lineHasData = True
                End If
                If lineHasData Then
                    strReport = strReport & vbNewLine
                End If
            Next
        End With
        strReport = strReport & vbNewLine


        'SAVE OFF SIDE STREAM GAS COMPOSITION
        With gridGases
            ' Column 6 is copied as it stands before the flash, so the report can hand the grid
            ' back unchanged.
            For i = 0 To .RowCount - 1
                savedSideStream(i) = .Item(6, i).Value
            Next
        End With
        ' The vapor section below reads columns 5 and 6 after this call. Column 6 is restored from
        ' savedSideStream at the end of the method, so what this call leaves in that column shows
        ' up only in the report.
        FlashSideStream(True)


        strReport = strReport & "Vapor Gas (at Inlet Conditions):" & vbNewLine
        strReport = strReport & "================================" & vbNewLine
        With gridGases
            TempString = ""
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(0).HeaderText, 15) & Delim & Microsoft.VisualBasic.Right(Space(15) & .Columns(1).HeaderText, 15) & Delim
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(2).HeaderText, 15) & Delim & Microsoft.VisualBasic.Right(Space(15) & .Columns(5).HeaderText, 15) & Delim
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(6).HeaderText, 15)
            TempString = TempString.Replace(vbNewLine, " ")
            strReport &= TempString & vbNewLine
            strReport = strReport & StrDup(100, "=") & vbNewLine

            ' The same layout rules apply as in the input section, but column 5 takes the place of
            ' column 3.
            For i = 0 To .RowCount - 1
                lineStarted = False
                lineHasData = False
                If AppUtilities.ParseFloatOrZero(.Item(5, i).Value) > 0 Then
                    lineStarted = True
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(0, i).Value, 15) & Delim
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(1, i).Value, 15) & Delim
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(2, i).Value, 15) & Delim
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(5, i).Value, 15) & Delim
                    lineHasData = True
                End If
                If AppUtilities.ParseFloatOrZero(.Item(6, i).Value) > 0 Then
                    If lineStarted = False Then
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(0, i).Value, 21) & Delim
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(1, i).Value, 21) & Delim
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(2, i).Value, 21) & Delim
                    End If
                    strReport = strReport & Microsoft.VisualBasic.Right(Space(21) & .Item(6, i).Value, 21) & Delim
                    lineHasData = True
                End If
                If lineHasData Then
                    strReport = strReport & vbNewLine
                End If
            Next
        End With

        strReport = strReport & vbNewLine
        ' Results use width 17 and take their unit from the same row index in gridResultsUnits.
        ' That grid therefore needs at least as many rows as gridResults.
        With gridResults
            strReport = strReport & "Results:" & vbNewLine
            strReport = strReport & "========" & vbNewLine
            TempString = ""
            TempString = TempString & Microsoft.VisualBasic.Right(Space(17) & .Columns(0).HeaderText, 17) & Delim & Microsoft.VisualBasic.Right(Space(17) & .Columns(1).HeaderText, 17) & Delim
            TempString = TempString & Microsoft.VisualBasic.Right(Space(17) & .Columns(2).HeaderText, 17) & Delim & Microsoft.VisualBasic.Right(Space(17) & .Columns(3).HeaderText, 17) & Delim
            TempString = TempString & Microsoft.VisualBasic.Right(Space(17) & gridResultsUnits.Columns(0).HeaderText, 17)
            TempString = TempString.Replace(vbNewLine, " ")
            strReport &= TempString & vbNewLine
            strReport = strReport & StrDup(100, "=") & vbNewLine

            For i = 0 To .RowCount - 1
                strReport = strReport & Microsoft.VisualBasic.Right(Space(17) & .Item(0, i).Value, 17) & Delim
                strReport = strReport & Microsoft.VisualBasic.Right(Space(17) & .Item(1, i).Value, 17) & Delim
                strReport = strReport & Microsoft.VisualBasic.Right(Space(17) & .Item(2, i).Value, 17) & Delim
                strReport = strReport & Microsoft.VisualBasic.Right(Space(17) & .Item(3, i).Value, 17) & Delim
                strReport = strReport & Microsoft.VisualBasic.Right(Space(17) & gridResultsUnits.Item(0, i).Value, 17) & vbNewLine
            Next
        End With

        strReport = strReport & vbNewLine
        strReport = strReport & "Errors/Warnings:" & vbNewLine
        strReport = strReport & "================" & vbNewLine
        ' The error box text is copied verbatim, including its own line breaks.
        strReport = strReport & txtErrors.Text & vbNewLine
        strReport = strReport & vbNewLine

        With gridFlowDropout
            strReport &= "Flow and Liquid Dropout Results:" & vbNewLine
            strReport &= "================================" & vbNewLine
            TempString = ""
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(1).HeaderText, 15) & Delim & Microsoft.VisualBasic.Right(Space(15) & .Columns(2).HeaderText, 15) & Delim
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(3).HeaderText, 15) & Delim & Microsoft.VisualBasic.Right(Space(15) & .Columns(4).HeaderText, 15) & Delim
            ' The trailing vbNewLine here is turned into a space by the next Replace, so this
            ' header ends with a delimiter and a space.
            TempString = TempString & Microsoft.VisualBasic.Right(Space(15) & .Columns(5).HeaderText, 15) & Delim & Microsoft.VisualBasic.Right(Space(15) & .Columns(6).HeaderText, 15) & Delim & vbNewLine
            TempString = TempString.Replace(vbNewLine, " ")
            strReport &= TempString & vbNewLine
            strReport = strReport & StrDup(100, "=") & vbNewLine

            For i = 0 To .RowCount - 1
                ' Columns 1 through ColumnCount minus 3 are printed. For example, with 9 columns,
                ' j runs from 1 to 6.
                For j = 1 To .ColumnCount - 3
                    ' Sets the unit suffix by row: row 0 uses MassFlowDisplayUnit, row 1
                    ' VolumeFlowDisplayUnit and row 2 " MW". Rows past 2 keep the previous suffix, "
                    ' MW".
                    Select Case i
                        Case 0
                            TempString = " " & AppUtilities.MassFlowDisplayUnit
                        Case 1
                            TempString = " " & AppUtilities.VolumeFlowDisplayUnit
                        Case 2
                            TempString = " MW"
                    End Select

                    ' Values at zero or below print as "0" plus the suffix. For example, a value
                    ' of 12.5 on row 2 gives "12.5 MW", which is 7 characters, padded with 8
                    ' spaces to width 15.
                    If AppUtilities.ParseFloatOrZero(.Item(j, i).Value) > 0 Then
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & .Item(j, i).Value & TempString, 15) & Delim
                    Else
                        strReport = strReport & Microsoft.VisualBasic.Right(Space(15) & 0 & TempString, 15) & Delim
                    End If
                Next
                strReport = strReport & vbNewLine
            Next
        End With

        strReport = strReport & vbNewLine
        strReport &= "Gas Conditions:" & vbNewLine
        strReport &= "===============" & vbNewLine
        ' Each label is right-aligned to 30 characters and followed by the control's display value
        ' and unit, so these lines reflect the units chosen on screen.
        strReport &= Microsoft.VisualBasic.Right(Space(30) & "Atmospheric Pressure:", 30) & Delim & ucATMPress.DisplayValue & Delim & ucATMPress.DisplayUnit & vbNewLine
        strReport &= Microsoft.VisualBasic.Right(Space(30) & "Suction Pressure:", 30) & Delim & ucPs.DisplayValue & Delim & ucPs.DisplayUnit & vbNewLine
        strReport &= Microsoft.VisualBasic.Right(Space(30) & "Discharge Pressure:", 30) & Delim & ucPd.DisplayValue & Delim & ucPd.DisplayUnit & vbNewLine
        strReport &= Microsoft.VisualBasic.Right(Space(30) & "Suction Temp. Inlet Gas:", 30) & Delim & ucTs.DisplayValue & Delim & ucTs.DisplayUnit & vbNewLine
        strReport &= Microsoft.VisualBasic.Right(Space(30) & "Cooler Temperature:", 30) & Delim & ucCooler.DisplayValue & Delim & ucCooler.DisplayUnit & vbNewLine
        strReport &= Microsoft.VisualBasic.Right(Space(30) & "Suction Temp. Side Stream:", 30) & Delim & ucSSTs.DisplayValue & Delim & ucSSTs.DisplayUnit & vbNewLine & vbNewLine

        'RE-POPULATE SIDE STREAM COMPOSITION
        With gridGases
            ' Every row gets its saved column 6 value back, including blanks, which undoes any
            ' change made to that column after it was saved.
            For i = 0 To .RowCount - 1
                .Item(6, i).Value = savedSideStream(i)
            Next
        End With

        BuildReport = strReport
    End Function

    Private Sub OnCopyReportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportToClipboard.Click
        Dim objMessageBox As New ACIMsgBox
        ' The tab delimiter makes the report tab-separated text. The whole report is built, and
        ' the side stream flashed and restored, before anything reaches the clipboard.
        Clipboard.SetText(BuildReport(vbTab))
        objMessageBox.Display("Report copied to Windows Clipboard.", MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "", Nothing, Nothing)
    End Sub

    Private Sub OnEmailFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmailFile.Click
        ' With no saved file, nothing happens and no message is shown.
        If AppUtilities.CurrentFilePath <> "" Then
            Dim strFileName As String
            Dim OutLook_App As Outlook.Application
            Dim OutLook_Mail As Outlook.MailItem

            Dim recipients As Object

            ' Any exception raised while starting Outlook, creating the mail or adding the
            ' attachment falls into the single generic message below.
            Try
                OutLook_App = New Outlook.Application
                strFileName = AppUtilities.CurrentFilePath

                OutLook_Mail = CType(OutLook_App.CreateItem(Outlook.OlItemType.olMailItem), Outlook.MailItem)
                With OutLook_Mail
                    recipients = .Recipients
                    .Subject = "NORLETEC ProSim Thermodynamic Modeling Software File"
                    .BodyFormat = Outlook.OlBodyFormat.olFormatHTML
                    ' Display(False) opens the mail window without blocking this form. The
                    ' attachment is added after the window is shown, and no recipients are set.
                    .Display(False)
                    .Attachments.Add(strFileName)
                End With
            Catch ex As Exception
                MsgBox("An error occurred trying to open Outlook.", MsgBoxStyle.OkOnly, "eRCM Thermo")
            End Try
        End If

    End Sub

    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Normalizing changes grid values, so the results are recomputed right after.
    ''' </summary>
    Private Sub OnNormalizeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNormalize.Click
        NormalizeGasPercentages()
        Recalculate()
    End Sub

    ''' <summary>
    ''' This acts only when the current cell is in column 3 or column 6. It sums that column as a
    ''' Single and, if the sum is not exactly 100, replaces each positive cell with its value
    ''' divided by the sum times 100, formatted to three decimals. For example, 30 and 20 give a sum
    ''' of 50 and become 60.000 and 40.000.
    ''' </summary>
    Private Sub NormalizeGasPercentages()
        Dim CompTotal As Single
        Dim i As Integer
        Select Case gridGases.CurrentCell.ColumnIndex
            Case 3, 6
                With gridGases
                    For i = 0 To .RowCount - 1
                        CompTotal = CompTotal + AppUtilities.ParseFloatOrZero(.Item(.CurrentCell.ColumnIndex, i).Value)
                    Next
                    ' The comparison is exact, so a sum such as 99.9999 still triggers rescaling.
                    If CompTotal <> 100 Then
                        For i = 0 To .RowCount - 1
                            If AppUtilities.ParseFloatOrZero(.Item(.CurrentCell.ColumnIndex, i).Value) > 0 Then
                                .Item(.CurrentCell.ColumnIndex, i).Value = Format(AppUtilities.ParseFloatOrZero(.Item(.CurrentCell.ColumnIndex, i).Value) / CompTotal * 100, "###0.000")
                            End If
                        Next
                    End If
                End With
        End Select

    End Sub

    ''' <summary>
    ''' The legend explains the row colours of the gas grid in a custom message box.
    ''' </summary>
    Private Sub OnShowColorLegendClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGasColorLegend.Click
        Dim objMessage As New ACIMsgBox
        Dim msg As String = ""
        msg = "GRAY: Commonly used gases in the Gas Compression industry." & vbNewLine & vbNewLine
        msg = msg & "BLUE: Gases sometimes encountered in the Gas Compression industry but less common than the previous list." & vbNewLine & vbNewLine
        msg = msg & "PURPLE: Non-common gases. Rarely encountered in the Gas Compression industry." & vbNewLine & vbNewLine
        objMessage.Display(msg, MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "", Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Checking the item hides each row from index 1 onward whose columns 3 and 6 are both zero or
    ''' below; row 0 is never hidden. Unchecking it shows every row. A row that gains data while
    ''' hidden stays hidden until the item is unchecked.
    ''' </summary>
    Private Sub OnShowOnlyGasesClick(sender As Object, e As EventArgs) Handles mnuOnlyShowGasesWithData.CheckedChanged
        If mnuOnlyShowGasesWithData.Checked Then
            Dim iRow As Integer
            For iRow = 1 To gridGases.RowCount - 1
                If AppUtilities.ParseFloatOrZero(gridGases.Item(3, iRow).Value) <= 0 And AppUtilities.ParseFloatOrZero(gridGases.Item(6, iRow).Value) <= 0 Then
                    gridGases.Rows(iRow).Visible = False
                End If
            Next
        Else
            Dim iRow As Integer
            For iRow = 0 To gridGases.RowCount - 1
                gridGases.Rows(iRow).Visible = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Columns 0 to 2 are copied as their raw cell values. Columns 3 and higher go through
    ''' ParseFloatOrZero. Every row, hidden or not, adds one line ending in a newline.
    ''' </summary>
    Private Sub OnCopyGasColumnClick(sender As Object, e As EventArgs) Handles mnuCopyCol.Click
        Dim iRow As Integer
        Dim strClipBoard As String = ""
        If gridGases.CurrentCell Is Nothing Then Exit Sub

        With gridGases
            For iRow = 0 To .RowCount - 1
                ' The test uses the current cell's column, so every copied line comes from that
                ' single column.
                If .CurrentCell.ColumnIndex < 3 Then
                    strClipBoard = strClipBoard & .Item(.CurrentCell.ColumnIndex, iRow).Value & vbNewLine
                Else
                    strClipBoard = strClipBoard & AppUtilities.ParseFloatOrZero(.Item(.CurrentCell.ColumnIndex, iRow).Value) & vbNewLine
                End If
            Next
        End With
        Clipboard.SetText(strClipBoard)
    End Sub

    Private Sub OnPasteGasColumnClick(sender As Object, e As EventArgs) Handles mnuPasteCol.Click
        Dim varLines() As String
        Dim i As Integer
        If gridGases.CurrentCell Is Nothing Then Exit Sub

        ' Pasting is accepted only into column 3 or column 6.
        If gridGases.CurrentCell.ColumnIndex <> 3 And gridGases.CurrentCell.ColumnIndex <> 6 Then Exit Sub

        ' The clipboard text is trimmed and then split into lines. The paste is dropped without a
        ' message unless the line count equals the grid's row count, so one value per row is
        ' required.
        varLines = Clipboard.GetText.Trim.Split(Environment.NewLine)
        If varLines.Count <> gridGases.Rows.Count Then Exit Sub

        With gridGases
            For i = 0 To varLines.Count - 1
                If i > .RowCount - 1 Then Exit For
                ' A line that parses to zero clears its cell. Any other line stores the parsed
                ' number.
                If AppUtilities.ParseFloatOrZero(varLines(i)) = 0 Then
                    .Item(.CurrentCell.ColumnIndex, i).Value = ""
                Else
                    .Item(.CurrentCell.ColumnIndex, i).Value = AppUtilities.ParseFloatOrZero(varLines(i))
                End If
            Next
            ' When the last humidity item is selected, the water row keeps its pasted
            ' values.
            If cmbRelHumidity.SelectedIndex <> cmbRelHumidity.Items.Count - 1 Then
                ' Both of the water row's columns are cleared here, not only the column that was
                ' pasted.
                If AppUtilities.ParseFloatOrZero(.Item(3, _waterRowIndex).Value) > 0 Then .Item(3, _waterRowIndex).Value = "" 'compensates for relative humidity impact
                If AppUtilities.ParseFloatOrZero(.Item(6, _waterRowIndex).Value) > 0 Then .Item(6, _waterRowIndex).Value = "" 'compensates for relative humidity impact
                ' This runs after the water row is cleared, so column 6 is rescaled to 100
                ' without that row. A paste into column 3 is not normalized.
                If gridGases.CurrentCell.ColumnIndex = 6 Then NormalizeGasPercentages() 'normalizes gas composition
            End If
            ' Recalculate runs after every accepted paste, whether or not the humidity branch
            ' above was taken.
            Recalculate()
        End With
    End Sub

    Private Sub OnGasTableOptionsClick(sender As Object, e As EventArgs) Handles mnuGasTableOpts.Click
        ' The gas-table context menu opens at the mouse pointer's current screen position.
        mnuGasTableStuff.Show(Cursor.Position)
    End Sub
End Class
