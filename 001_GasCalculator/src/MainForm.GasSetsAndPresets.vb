' Handles the main form's gas-composition menu commands: saving and loading a fixed-layout binary
' gas set, filling a composition column from built-in presets, choosing convergence accuracy and
' naming processes. Save and import share one layout: an Int32 version 3, the process text,
' exactly 31 records of name, share, formula, mole weight and id, then a humidity index. The
' preset handlers set AppUtilities.HasUnsavedChanges, and import checks that flag and asks before
' it overwrites the grid. The accuracy handlers store a level in AppUtilities and push it to four
' stream calculators before recalculating.
Imports ACI_Message_Box

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container of designer components, released in Dispose only when disposing is true.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents cmdNextProcess As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Writes one record per gas with a positive share in column 3, taken in grid order, and pads
    ''' the rest with blank records so the file always holds 31. Only the first 31 qualifying rows
    ''' fit, so any further rows are not written.
    ''' </summary>
    Private Sub SaveGasSetClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExporteRCMProGasSet.Click
        Dim i As Integer, j As Integer
        ' Row index where the next scan for a positive share begins, carried across the outer
        ' loop.
        Dim nextRow As Integer = 0
        Try
            If SaveFileDialog3.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim found As Boolean
            Using writer As New System.IO.BinaryWriter(System.IO.File.Open(SaveFileDialog3.FileName, IO.FileMode.Create, IO.FileAccess.Write))

                ' The import handler rejects any file whose first Int32 is not 3, so this value
                ' and that check must change together.
                writer.Write(3) 'file version, used for error checking on imports

                writer.Write(cmbProcessNum.Text) 'process number or name

                ' Runs 31 times (0 to 30), which matches the reader's fixed loop of 1 To 31.
                For i = 0 To 30
                    found = False 'Init
                    ' Scanning resumes after the last row written (nextRow), so each row is written at
                    ' most once.
                    For j = nextRow To gridGases.Rows.Count - 1
                        ' Rows whose parsed share is zero or less are skipped and never reach the
                        ' file.
                        If AppUtilities.ParseFloatOrZero(gridGases(3, j).Value) > 0 Then
                            writer.Write(gridGases(0, j).Value.ToString) 'Name
                            writer.Write(AppUtilities.ParseFloatOrZero(gridGases(3, j).Value)) '% composition
                            writer.Write(gridGases(2, j).Value.ToString) 'formula
                            writer.Write(AppUtilities.ParseFloatOrZero(gridGases(1, j).Value)) 'mole weight
                            ' The id comes from column 10, but import matches ids against the
                            ' grid's last column.
                            writer.Write(CInt(AppUtilities.ParseFloatOrZero(gridGases(10, j).Value))) 'id

                            nextRow = j + 1
                            found = True
                            Exit For
                        End If
                    Next
                    ' The padding record keeps the layout fixed: empty name, 0 share, empty
                    ' formula, 0 weight, id 0.
                    If found = False Then
                        writer.Write("")
                        writer.Write(0.0F)
                        writer.Write("")
                        writer.Write(0.0F)
                        writer.Write(0)
                    End If
                Next

                ' If the last humidity entry is selected, 20 is written in place of its index.
                ' Import assigns the stored number straight to SelectedIndex.
                If cmbRelHumidity.SelectedIndex = cmbRelHumidity.Items.Count - 1 Then
                    writer.Write(20)
                Else
                    writer.Write(cmbRelHumidity.SelectedIndex)
                End If

                'End of eRCM pro file
            End Using

        Catch ex As Exception
            ' Any failure in the dialog, the file open or a write ends up here and is shown to the
            ' user, not rethrown.
            Dim aciBox As New ACIMsgBox
            aciBox.Display("Failed to save file: " & ex.Message, MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "", Nothing, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' When focus leaves the combo, the typed text renames the current process entry. Empty text
    ''' falls back to the one-based number, so index 0 becomes "1". A negative index means no
    ''' process is current, and nothing changes.
    ''' </summary>
    Private Sub ProcessNumLeave(ByVal sender As Object, ByVal e As EventArgs) Handles cmbProcessNum.Leave
        If _currentProcessIndex >= 0 Then
            If cmbProcessNum.Text = "" Then
                cmbProcessNum.Text = _currentProcessIndex + 1 'indexes are one off for display
            End If
            cmbProcessNum.Items(_currentProcessIndex) = cmbProcessNum.Text
        End If

    End Sub

    Private Sub ProcessNumKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbProcessNum.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops Enter from reaching the combo. Moving focus to
            ' cmdNextProcess then raises Leave, which stores the typed name.
            e.SuppressKeyPress = True
            cmdNextProcess.Select()
            cmdNextProcess.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only columns 3 and 6 can receive a preset. If the current cell is in another column, column
    ''' 3 is used, and a read-only target column leaves the grid untouched. The column is cleared
    ''' for every row before the fixed shares are written, so no earlier values survive. These
    ''' shares total 100 (94.89 + 2.5 + 0.2 + 0.06 + 0.03 + 0.7 + 0.02 + 1.6).
    ''' </summary>
    Private Sub LoadNaturalGasPreset(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickNatGas.Click
        Dim i As Integer
        Dim j As Integer = gridGases.CurrentCell.ColumnIndex
        If j <> 3 And j <> 6 Then
            j = 3 'column of gas comp
        End If
        If gridGases.Columns(j).ReadOnly Then Exit Sub
        For i = 0 To gridGases.Rows.Count - 1
            gridGases(j, i).Value = ""
        Next
        gridGases(j, 1).Value = 94.89 'NG
        gridGases(j, 2).Value = 2.5
        gridGases(j, 3).Value = 0.2
        gridGases(j, 5).Value = 0.03
        gridGases(j, 4).Value = 0.03
        gridGases(j, 7).Value = 0.01
        gridGases(j, 6).Value = 0.01
        gridGases(j, 8).Value = 0.01
        gridGases(j, 14).Value = 0.7
        gridGases(j, 17).Value = 0.02
        gridGases(j, 18).Value = 1.6
        ' Recalculation runs before the form is marked as changed, so the results match the new
        ' shares.
        Call Recalculate()
        AppUtilities.HasUnsavedChanges = True
    End Sub

    ''' <summary>
    ''' Uses the same column choice and clearing as the other presets. Its shares total 100 (58 + 38
    ''' + 4 × 1).
    ''' </summary>
    Private Sub LoadBioGasPreset(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickBioGas.Click
        Dim i As Integer
        Dim j As Integer = gridGases.CurrentCell.ColumnIndex
        If j <> 3 And j <> 6 Then
            j = 3 'column of gas comp
        End If
        If gridGases.Columns(j).ReadOnly Then Exit Sub
        For i = 0 To gridGases.Rows.Count - 1
            gridGases(j, i).Value = ""
        Next
        gridGases(j, 1).Value = 58 'NG
        gridGases(j, 14).Value = 38
        gridGases(j, 15).Value = 1
        gridGases(j, 16).Value = 1
        gridGases(j, 17).Value = 1
        gridGases(j, 18).Value = 1
        Call Recalculate()
        AppUtilities.HasUnsavedChanges = True
    End Sub

    ''' <summary>
    ''' Same column choice and clearing. Cells given 0 here hold the number 0, while the cleared
    ''' rows hold an empty string.
    ''' </summary>
    Private Sub LoadCO2InjectionPreset(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickCO2Injection.Click
        Dim i As Integer
        Dim j As Integer = gridGases.CurrentCell.ColumnIndex
        If j <> 3 And j <> 6 Then
            j = 3 'column of gas comp
        End If
        If gridGases.Columns(j).ReadOnly Then Exit Sub
        For i = 0 To gridGases.Rows.Count - 1
            gridGases(j, i).Value = ""
        Next
        gridGases(j, 1).Value = 4.1 'CO2 Injection
        gridGases(j, 2).Value = 0.55
        gridGases(j, 3).Value = 0.254
        gridGases(j, 5).Value = 0.05
        gridGases(j, 4).Value = 0.05
        gridGases(j, 7).Value = 0.02
        gridGases(j, 6).Value = 0.02
        gridGases(j, 8).Value = 0.02
        gridGases(j, 9).Value = 0.11
        gridGases(j, 14).Value = 94.715
        gridGases(j, 15).Value = 0
        gridGases(j, 16).Value = 0
        gridGases(j, 17).Value = 0
        gridGases(j, 18).Value = 0.11
        Call Recalculate()
        AppUtilities.HasUnsavedChanges = True
    End Sub

    ''' <summary>
    ''' Unlike the mixed-gas presets, this one also forces the humidity selection to index 20 after
    ''' filling the column.
    ''' </summary>
    Private Sub LoadDryCO2Preset(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickDryCO2.Click
        Dim i As Integer
        Dim j As Integer = gridGases.CurrentCell.ColumnIndex
        If j <> 3 And j <> 6 Then
            j = 3 'column of gas comp
        End If
        If gridGases.Columns(j).ReadOnly Then Exit Sub
        For i = 0 To gridGases.Rows.Count - 1
            gridGases(j, i).Value = ""
        Next
        gridGases(j, 14).Value = 100
        cmbRelHumidity.SelectedIndex = 20
        Call Recalculate()
        AppUtilities.HasUnsavedChanges = True
    End Sub

    ''' <summary>
    ''' Same pattern as the dry CO2 preset: a single row at 100 and humidity index 20.
    ''' </summary>
    Private Sub LoadDryH2Preset(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickDryH2.Click
        Dim i As Integer
        Dim j As Integer = gridGases.CurrentCell.ColumnIndex
        If j <> 3 And j <> 6 Then
            j = 3 'column of gas comp
        End If
        If gridGases.Columns(j).ReadOnly Then Exit Sub
        For i = 0 To gridGases.Rows.Count - 1
            gridGases(j, i).Value = ""
        Next
        gridGases(j, 16).Value = 100
        cmbRelHumidity.SelectedIndex = 20
        Call Recalculate()
        AppUtilities.HasUnsavedChanges = True
    End Sub

    ''' <summary>
    ''' Fills one row with 100 and leaves the humidity selection as it was.
    ''' </summary>
    Private Sub LoadAirPreset(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickAir.Click
        Dim i As Integer
        Dim j As Integer = gridGases.CurrentCell.ColumnIndex
        If j <> 3 And j <> 6 Then
            j = 3 'column of gas comp
        End If
        If gridGases.Columns(j).ReadOnly Then Exit Sub
        For i = 0 To gridGases.Rows.Count - 1
            gridGases(j, i).Value = ""
        Next
        gridGases(j, 28).Value = 100
        Call Recalculate()
        AppUtilities.HasUnsavedChanges = True
    End Sub

    ''' <summary>
    ''' The unsaved-changes prompt comes before the file dialog, so answering No leaves the grid
    ''' untouched.
    ''' </summary>
    Private Sub ImportGasSetClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuImporteRCMProGasSet.Click
        Dim i As Integer, j As Integer
        Dim gasShare As Single
        Dim gasID As Integer
        ' The presets set HasUnsavedChanges, and here it triggers a prompt before a file overwrites
        ' the grid. It is cleared only once a gas set file is being read.
        If AppUtilities.HasUnsavedChanges Then
            Dim aciBox As New ACIMsgBox
            If aciBox.Display("Unsaved progress will be lost. Continue?", MsgBoxStyle.YesNo, "eRCM Thermo", "Yes", "No", "", Nothing, Nothing) = MsgBoxResult.No Then Exit Sub
        End If
        Try
            If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Using reader As New System.IO.BinaryReader(System.IO.File.Open(OpenFileDialog2.FileName, IO.FileMode.Open, IO.FileAccess.Read))
                ' A wrong version exits inside the Using block, so the reader is still closed and
                ' the grid is left unchanged.
                If reader.ReadInt32 <> 3 Then 'check for correct file
                    Dim aciBox As New ACIMsgBox
                    aciBox.Display("eRCM Pro Gas Set file is not saved with ProSim Gas Method. Re-save file with ProSim gas method and try again.",
                                   MsgBoxStyle.OkOnly, "eRCM Thermo",
                                   "", "Ok", "", Nothing, Nothing)
                    Exit Sub
                End If
                ' The flag is cleared only after the version check passes, even if a later read
                ' then fails.
                AppUtilities.HasUnsavedChanges = False
                reader.ReadString() 'process number or name
                ' The file holds the whole mixture, so shares of gases it does not list are cleared.
                For i = 0 To gridGases.Rows.Count - 1
                    gridGases(3, i).Value = ""
                Next

                ' Each record's share goes to the first row whose last-column value equals the
                ' record's id. Name, formula and weight are read only to advance the stream. A
                ' padding record (id 0, share 0) writes 0 into the first row whose id is 0, if
                ' there is one.
                For j = 1 To 31
                    reader.ReadString() 'Name
                    gasShare = reader.ReadSingle() '% composition
                    reader.ReadString() 'formula
                    reader.ReadSingle() 'mole weight
                    gasID = reader.ReadInt32() '#Gas Table Reference
                    For i = 0 To gridGases.Rows.Count - 1
                        If gridGases(gridGases.Columns.Count - 1, i).Value = gasID Then
                            gridGases(3, i).Value = gasShare
                            Exit For
                        End If
                    Next
                Next

                ' Restores the humidity selection from the trailing Int32, which the saver wrote
                ' as 20 for the last entry.
                cmbRelHumidity.SelectedIndex = reader.ReadInt32
            End Using

            ' Recalculation runs only after the reader is closed and the whole file has been read
            ' without error.
            Call Recalculate()
        Catch ex As Exception
            Dim aciBox As New ACIMsgBox
            aciBox.Display("Failed to import file: " & ex.Message, MsgBoxStyle.OkOnly, "eRCM Thermo", "", "Ok", "", Nothing, Nothing)
        End Try
    End Sub

    Private Sub OpenTutorialVideo(ByVal sender As Object, ByVal e As EventArgs) Handles mnuYoutubeTraining.Click
        Try
            ' A failure to launch the browser is silently ignored.
            Process.Start("https://youtu.be/uuvzH_xOg1g")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The three accuracy menu items act as a mutually exclusive group. The level must be stored
    ''' before each calculator is updated, because ApplyConvergenceCriterion is given only the
    ''' calculator.
    ''' </summary>
    Private Sub SetMaxAccuracy(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMaxAccuracy.Click
        mnuMedAccuracy.Checked = False
        mnuLowAccuracy.Checked = False
        mnuMaxAccuracy.Checked = True

        ' Level 0 is the maximum-accuracy setting. Medium uses 1 and low uses 2.
        AppUtilities.ConvergenceLevel = 0
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.PrimaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.SecondaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.TertiaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.QuaternaryStreamCalculator)
        Call Recalculate()
    End Sub

    Private Sub SetMedAccuracy(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMedAccuracy.Click
        mnuMedAccuracy.Checked = True
        mnuLowAccuracy.Checked = False
        mnuMaxAccuracy.Checked = False

        ' Same order as the max handler: uncheck the others, store level 1, update all four
        ' calculators, then recalculate.
        AppUtilities.ConvergenceLevel = 1
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.PrimaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.SecondaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.TertiaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.QuaternaryStreamCalculator)
        Call Recalculate()
    End Sub

    Private Sub SetLowAccuracy(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLowAccuracy.Click
        mnuMedAccuracy.Checked = False
        mnuLowAccuracy.Checked = True
        mnuMaxAccuracy.Checked = False

        ' Level 2 follows the same sequence of store, apply to four calculators, recalculate.
        AppUtilities.ConvergenceLevel = 2
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.PrimaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.SecondaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.TertiaryStreamCalculator)
        AppUtilities.ApplyConvergenceCriterion(AppUtilities.QuaternaryStreamCalculator)
        Call Recalculate()
    End Sub

    Private Sub OnAdTimerTick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Each Timer1 tick advances the ad rotation.
        RotateAds()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
