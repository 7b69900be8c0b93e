Imports System.IO

''' <summary>
''' The File menu's jobs: new, open (by the dialog, the recent lists and the command line), save,
''' gas sets, the report as PDF and on the clipboard, mail and exit. Each test works in a folder of
''' its own and puts back the recent lists it found in the registry.
''' </summary>
Public Class FileTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder under the temp path for each test instance; xUnit builds a new instance per
    ''' test, so no two tests share files, and Dispose deletes it with all its contents.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "FileTests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Holds RecentFile1 to RecentFile9 and RecentPlace1 to RecentPlace9 as they were before the
    ''' test, for Dispose to write back.
    ''' </summary>
    Private ReadOnly _recentLists As New Dictionary(Of String, Object)

    Public Sub New()
        Directory.CreateDirectory(_folder)
        ' The project path is kept between windows; each test starts with none, as the program does.
        AppUtilities.CurrentFilePath = ""
        Using key As Microsoft.Win32.RegistryKey = SettingsKey()
            For i = 1 To 9
                ' An entry the key does not hold is captured as "" through the default passed to
                ' GetValue, so Dispose writes "" back for it rather than removing it.
                _recentLists("RecentFile" & i) = key.GetValue("RecentFile" & i, "")
                _recentLists("RecentPlace" & i) = key.GetValue("RecentPlace" & i, "")
            Next
        End Using
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test, passed or failed, so the registry lists are restored
    ''' before the folder is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Using key As Microsoft.Win32.RegistryKey = SettingsKey()
            For Each entry In _recentLists
                key.SetValue(entry.Key, entry.Value)
            Next
            ' Written out now: Mono writes registry changes a few seconds later, after the run.
            key.Flush()
        End Using
        AppUtilities.CurrentFilePath = ""
        ' The recursive delete also removes the subfolders that tests create, such as A, B and
        ' empty.
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub NewAsksBeforeDroppingUnsavedWorkAndThenClearsTheForm()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            ' A suction value away from 100, so that the last assertion can show New resetting it.
            frm.ucPs.ReturnValue = 250
            Using New DialogAnswerer("No")
                ' Answering No to the unsaved work question keeps the composition: methane is
                ' still 94.89.
                frm.mnuNew.PerformClick()
            End Using
            Assert.Equal(94.89, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 1).Value), 3)

            Using answers As New DialogAnswerer("Yes")
                frm.mnuNew.PerformClick()
                ' Exactly one box is shown, the unsaved work question; with Yes the grids are
                ' cleared.
                Assert.Equal({"eRCM Thermo: Unsaved progress will be lost. Continue?"}, answers.Seen)
            End Using
            Assert.Equal("", frm.gridGases(3, 1).Value)
            Assert.Equal("", frm.gridResults(1, 0).Value)
            Assert.Equal(100, frm.ucPs.ReturnValue)
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub OpenReadsAProjectFileWrittenInSavesLayoutAndCalculatesIt()
        Dim project As String = InFolder("project.aptm")
        ' The program's own version, so Open reads the file without asking about an older format.
        WriteProjectFile(project, CurrentVersion)
        Dim frm As MainForm = StartInFolder()
        Try
            ' The open dialog is given the full path of the project.
            Using New DialogAnswerer(project)
                frm.mnuOpen.PerformClick()
            End Using
            Assert.Equal(90, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 1).Value))
            Assert.Equal(8, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 2).Value))
            Assert.Equal(2, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 18).Value))
            ' Single values read back are compared to one decimal place.
            Assert.Equal(150, frm.ucPs.ReturnValue, 1)
            Assert.Equal(450, frm.ucPd.ReturnValue, 1)
            Assert.Equal(70, frm.ucTs.ReturnValue, 1)
            Assert.Equal("0%", frm.cmbRelHumidity.Text)
            Assert.True(frm.optDetailed.Checked)
            ' The flow comes back as the same "10.00" text the file holds.
            Assert.Equal("10.00", frm.gridFlowDropout(3, 1).Value)
            ' After an open, the window caption ends with the file's path.
            Assert.EndsWith(project, frm.Text)
            Assert.False(frm.txtErrors.Visible)
            ' Opening also calculates, so the results grid is already filled.
            Assert.NotEqual("", CStr(frm.gridResults(1, 0).Value))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AFileFromAnOlderVersionOpensAndOffersToSaveInTheNewFormat()
        Dim project As String = InFolder("old.aptm")
        ' An older version string makes Open offer to save the file in the new format.
        WriteProjectFile(project, "1.0.0.0")
        Dim resaved As String = InFolder("resaved.aptm")
        Dim frm As MainForm = StartInFolder()
        Try
            ' Answers in the order the window asks: the project to the open dialog, Yes to the
            ' format question, the new path to Save As and OK to the refusal.
            Using answers As New DialogAnswerer(project, "Yes", resaved, "OK")
                frm.mnuOpen.PerformClick()
                Assert.Contains("eRCM Thermo: This file was saved in an older format. Do you want to save to the newer format now?", answers.Seen)
                ' Saving in the new format is Save As, which stays refused while unlicensed.
                Assert.Contains(": File saving is disabled for non-licensed users. Please contact Fabrikam to enable this feature.", answers.Seen)
            End Using
            Assert.Equal(90, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 1).Value))
            ' The refusal means the new-format copy is never written.
            Assert.False(File.Exists(resaved))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ACutShortProjectFileIsRefusedAndTheFormIsReset()
        Dim project As String = InFolder("short.aptm")
        Using writer As New BinaryWriter(File.Open(project, FileMode.Create))
            ' The current version followed by only 100 strings, far short of the 792 strings a
            ' full project holds before its flows, so reading runs out partway.
            writer.Write(CurrentVersion)
            For i = 1 To 100
                writer.Write("5")
            Next
        End Using
        Dim frm As MainForm = StartInFolder()
        Try
            NaturalGas(frm)
            ' NaturalGas leaves unsaved changes, so Open first asks (Yes), then takes the path,
            ' then the failure box is answered with OK.
            Using answers As New DialogAnswerer("Yes", project, "OK")
                frm.mnuOpen.PerformClick()
                Assert.Contains("eRCM Thermo: Failed to load file. It is either corrupt or in a location that is not accessible.", answers.Seen)
            End Using
            ' After the failure the form is reset: the grid is blank and the caption carries no
            ' file path.
            Assert.Equal("", frm.gridGases(3, 1).Value)
            Assert.Equal("eRCM Thermodynamics for Compression", frm.Text)
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AStartWhoseCommandLineNamesNoFileSaysSo()
        ' The test host's own first argument stands where a file name would be: it is no file.
        Dim argument As String = Path.GetFullPath(Environment.GetCommandLineArgs()(1))
        ' A first start accepts the agreement and reads the licence, as StartMainForm does.
        CloseWithoutSaving(StartMainForm())
        ' The answerer spans the whole second window, so a box raised while it starts is recorded.
        Using answers As New DialogAnswerer()
            Dim frm As New MainForm
            frm.Show()
            CloseWithoutSaving(frm)
            ' Showing the window is enough for the not-found box to appear, naming the argument's
            ' full path.
            Assert.Contains("eRCM Thermo: File " & argument & " not found.", answers.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndSaveAsAreRefusedWhileUnlicensedAndWriteNothing()
        Dim project As String = InFolder("opened.aptm")
        WriteProjectFile(project, CurrentVersion)
        ' The file's bytes before the save attempts, for comparison afterwards.
        Dim before() As Byte = File.ReadAllBytes(project)
        Dim target As String = InFolder("saved-as.aptm")
        Dim frm As MainForm = StartInFolder()
        Try
            Using New DialogAnswerer(project)
                frm.mnuOpen.PerformClick()
            End Using
            ' A change that a save would write.
            frm.optLite.Checked = True
            Using answers As New DialogAnswerer("OK")
                frm.mnuSave.PerformClick()
                ' Save shows only the refusal and asks for no file name.
                Assert.Equal({": File saving is disabled for non-licensed users. Please contact Fabrikam to enable this feature."}, answers.Seen)
            End Using
            ' The project file is byte for byte unchanged.
            Assert.Equal(before, File.ReadAllBytes(project))

            ' Save As takes a target name first, then the refusal is answered with OK.
            Using answers As New DialogAnswerer(target, "OK")
                frm.mnuSaveAs.PerformClick()
                Assert.Contains(": File saving is disabled for non-licensed users. Please contact Fabrikam to enable this feature.", answers.Seen)
            End Using
            Assert.False(File.Exists(target))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub OpenedFilesAndFoldersAreListedKeptInTheRegistryAndReopenFromTheMenus()
        ' Two folders, each with one project, so the recent files and recent places lists both get
        ' two distinct entries.
        Dim folderA As String = Directory.CreateDirectory(InFolder("A")).FullName
        Dim folderB As String = Directory.CreateDirectory(InFolder("B")).FullName
        Dim fileA As String = Path.Combine(folderA, "a.aptm")
        Dim fileB As String = Path.Combine(folderB, "b.aptm")
        WriteProjectFile(fileA, CurrentVersion)
        WriteProjectFile(fileB, CurrentVersion)

        Dim frm As MainForm = StartInFolder()
        Try
            Using New DialogAnswerer(fileA)
                frm.mnuOpen.PerformClick()
            End Using
            Using New DialogAnswerer(fileB)
                frm.mnuOpen.PerformClick()
            End Using
            ' The most recent open comes first: B, then A.
            Assert.Equal({fileB, fileA}, {frm.mnuRecentFile1.Text, frm.mnuRecentFile2.Text})
            Assert.Equal({folderB, folderA}, {frm.mnuRecentPlace1.Text, frm.mnuRecentPlace2.Text})
            ' A recent place starts the open dialog in its folder, so the bare file name is enough.
            Using New DialogAnswerer("a.aptm")
                frm.mnuRecentPlace2.PerformClick()
            End Using
            Assert.EndsWith(fileA, frm.Text)
            CloseWithoutSaving(frm)

            ' The registry is read after the window has closed, and the two lists are expected
            ' there by then.
            Using key As Microsoft.Win32.RegistryKey = SettingsKey()
                Assert.Equal({fileB, fileA}, {key.GetValue("RecentFile1"), key.GetValue("RecentFile2")})
                Assert.Equal({folderB, folderA}, {key.GetValue("RecentPlace1"), key.GetValue("RecentPlace2")})
            End Using
            ' A new window loads both lists back from the registry.
            frm = StartInFolder()
            Assert.Equal({fileB, fileA}, {frm.mnuRecentFile1.Text, frm.mnuRecentFile2.Text})
            ' The second recent file entry is shown in the menu, not just filled in.
            Assert.True(frm.mnuRecentFile2.Available)
            Assert.Equal(folderA, frm.mnuRecentPlace2.Text)
            ' Clicking the first recent file reopens b.aptm with its 90 % methane.
            frm.mnuRecentFile1.PerformClick()
            Assert.EndsWith(fileB, frm.Text)
            Assert.Equal(90, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 1).Value))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AGasSetExportedAsEpgsImportsBack()
        Dim gasSet As String = InFolder("natural-gas.epgs")
        Dim frm As MainForm = StartInFolder()
        Try
            NaturalGas(frm)
            ' Humidity index 5, checked again in the exported file and after the import.
            frm.cmbRelHumidity.SelectedIndex = 5
            Using New DialogAnswerer(gasSet)
                frm.mnuExporteRCMProGasSet.PerformClick()
            End Using
            Using reader As New BinaryReader(File.OpenRead(gasSet))
                ' The gas set starts with Int32 3; a set written with 2 is refused by the next
                ' test.
                Assert.Equal(3, reader.ReadInt32())
                Assert.Equal("1", reader.ReadString())
                ' 31 records, each a name, a Single share, a string, a Single and an Int32.
                For record = 1 To 31
                    Dim name As String = reader.ReadString()
                    Dim share As Single = reader.ReadSingle()
                    reader.ReadString()
                    reader.ReadSingle()
                    Dim id As Integer = reader.ReadInt32()
                    ' The Single 94.89 prints back as "94.89" through CStr.
                    If record = 1 Then Assert.Equal({"Methane", "94.89", "2"}, {name, CStr(share), CStr(id)})
                    ' Record 12 has no gas: an empty name with zero share and zero id.
                    If record = 12 Then Assert.Equal({"", "0", "0"}, {name, CStr(share), CStr(id)})
                Next
                ' The humidity index closes the file.
                Assert.Equal(5, reader.ReadInt32())
                ' The position equals the length, so nothing follows the humidity index.
                Assert.Equal(reader.BaseStream.Length, reader.BaseStream.Position)
            End Using

            Using New DialogAnswerer("Yes")
                frm.mnuNew.PerformClick()
            End Using
            ' New put the humidity back to 100 %, a change that counts as unsaved. A share of a gas
            ' the set does not hold (hydrogen) is gone once the set is imported.
            TypeInto(frm.gridGases, 3, 16, "3")
            ' New left unsaved changes, so the import first asks (Yes), then takes the set's path.
            Using New DialogAnswerer("Yes", gasSet)
                frm.mnuImporteRCMProGasSet.PerformClick()
            End Using
            Assert.Equal(94.89, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 1).Value), 3)
            ' Row 18's 1.6 comes back from the set along with the methane.
            Assert.Equal(1.6, AppUtilities.ParseFloatOrZero(frm.gridGases(3, 18).Value), 3)
            Assert.Equal("", frm.gridGases(3, 16).Value)
            Assert.Equal(5, frm.cmbRelHumidity.SelectedIndex)
            Assert.NotEqual("", CStr(frm.gridResults(1, 0).Value))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AGasSetOfAnotherVersionIsRefused()
        Dim gasSet As String = InFolder("old.epgs")
        Using writer As New BinaryWriter(File.Open(gasSet, FileMode.Create))
            ' Version 2 in place of the 3 that export writes, followed by the same "1" string.
            writer.Write(2)
            writer.Write("1")
        End Using
        Dim frm As MainForm = StartInFolder()
        Try
            Using answers As New DialogAnswerer(gasSet, "Ok")
                frm.mnuImporteRCMProGasSet.PerformClick()
                Assert.Contains("eRCM Thermo: eRCM Pro Gas Set file is not saved with ProSim Gas Method. Re-save file with ProSim gas method and try again.", answers.Seen)
            End Using
            ' The refused set changes nothing in the grid.
            Assert.Equal("", frm.gridGases(3, 1).Value)
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PrintReportWritesThePdfWithTheCompositionAndResults()
        Dim report As String = InFolder("report.pdf")
        Dim frm As MainForm = StartInFolder()
        Try
            NaturalGas(frm)
            ' The PDF is then handed to the desktop, which this host refuses with a box.
            Using New DialogAnswerer(report, "OK")
                frm.mnuPrintReport.PerformClick()
            End Using
            ' Text is taken from every page, so an assertion may match anywhere in the report.
            Dim text As String = PdfText(report)
            Assert.Contains("Gas Thermodynamics Report", text)
            Assert.Contains("Methane", text)
            Assert.Contains("94.89", text)
            Assert.Contains("Z (Compress.):", text)
            ' The first result shown in the grid must appear in the report as the same text.
            Assert.Contains(CStr(frm.gridResults(1, 0).Value), text)
            Assert.Contains("Suction Pressure:", text)
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PrintReportWithoutItsTemplateSaysSoAndWritesNoPdf()
        Dim report As String = InFolder("report.pdf")
        Dim frm As MainForm = StartInFolder()
        Try
            NaturalGas(frm)
            ' An empty folder, given with a trailing separator, holds no ReportTemplate.rtf, so
            ' the report cannot be built.
            AppUtilities.ProgramFolder = Directory.CreateDirectory(InFolder("empty")).FullName & Path.DirectorySeparatorChar
            Using answers As New DialogAnswerer(report, "OK")
                frm.mnuPrintReport.PerformClick()
                Assert.Contains(answers.Seen, Function(s) s.StartsWith("eRCM Thermo: Failed to create report: ") AndAlso s.Contains("ReportTemplate.rtf"))
            End Using
            ' No PDF is written when the template is missing.
            Assert.False(File.Exists(report))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ReportToClipboardCopiesTheReportTabDelimited()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            Using answers As New DialogAnswerer("Ok")
                frm.mnuReportToClipboard.PerformClick()
                Assert.Equal({"eRCM Thermo: Report copied to Windows Clipboard."}, answers.Seen)
            End Using
            ' Splits the clipboard text on CR LF, takes the first line that names Methane and
            ' splits it on tabs.
            Dim methane() As String = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None).First(Function(line) line.Contains("Methane")).Split(vbTab)
            ' The first four fields, trimmed, must be the name, 16.043, CH4 and the share 94.89.
            Assert.Equal({"Methane", "16.043", "CH4", "94.89"}, methane.Take(4).Select(Function(field) field.Trim()))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub EmailFileHandsTheOpenFileToTheMailProgram()
        Dim project As String = InFolder("mailed.aptm")
        WriteProjectFile(project, CurrentVersion)
        Dim mail As String = Path.Combine(Path.GetTempPath(), "OutlookStandIn", "LastMail.txt")
        ' A mail file left by an earlier run is removed, so only this test's mail can pass the
        ' check.
        If File.Exists(mail) Then File.Delete(mail)
        Dim frm As MainForm = StartInFolder()
        Try
            Using New DialogAnswerer(project)
                frm.mnuOpen.PerformClick()
            End Using
            frm.mnuEmailFile.PerformClick()
            ' The mail file holds exactly two lines, the subject and the attachment's full path.
            Assert.Equal({"Subject: NORLETEC ProSim Thermodynamic Modeling Software File", "Attachment: " & project}, File.ReadAllLines(mail))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ExitWithUnsavedChangesAsksFirstCancelStaysNoCloses()
        Dim frm As MainForm = StartMainForm()
        Try
            NaturalGas(frm)
            Using answers As New DialogAnswerer("Cancel")
                ' The exit question comes first; Cancel leaves the window open.
                frm.mnuExit.PerformClick()
                Assert.Equal({"eRCM Thermo: Latest changes are not saved!" & vbCrLf & vbCrLf & "Do you want to save your file now?"}, answers.Seen)
            End Using
            Assert.False(frm.IsDisposed)
            Using New DialogAnswerer("No")
                ' No closes the window without saving, so it ends up disposed.
                frm.mnuExit.PerformClick()
            End Using
            Assert.True(frm.IsDisposed)
        Finally
            ' CloseWithoutSaving returns at once for a window that is already disposed.
            CloseWithoutSaving(frm)
        End Try
    End Sub

    <Fact>
    Public Sub YesAtExitGoesToSaveAsWhichStaysOpenWhenCancelledAndIsRefusedWhileUnlicensed()
        Dim target As String = InFolder("on-exit.aptm")
        Dim frm As MainForm = StartInFolder()
        Try
            NaturalGas(frm)
            ' Yes leads to Save As, and cancelling its dialog keeps the window open.
            Using New DialogAnswerer("Yes", "Cancel")
                frm.mnuExit.PerformClick()
            End Using
            Assert.False(frm.IsDisposed)
            ' Yes, then a target path, then OK to the refusal: nothing is written and exit does
            ' not go through.
            Using answers As New DialogAnswerer("Yes", target, "OK")
                frm.mnuExit.PerformClick()
                Assert.Contains(": File saving is disabled for non-licensed users. Please contact Fabrikam to enable this feature.", answers.Seen)
            End Using
            Assert.False(File.Exists(target))
        Finally
            CloseWithoutSaving(frm)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the main window with its file dialogs showing this test's folder, as a user browses
    ''' there first (under Mono a dialog showing a folder that is gone accepts no file name).
    ''' </summary>
    Private Function StartInFolder() As MainForm
        Dim frm As MainForm = StartMainForm()
        ' All five file dialogs, so whichever one a menu opens starts in this folder.
        For Each dialog As FileDialog In {frm.OpenFileDialog1, frm.OpenFileDialog2, frm.SaveFileDialog1, frm.SaveFileDialog2, frm.SaveFileDialog3}
            dialog.InitialDirectory = _folder
        Next
        Return frm
    End Function

    Private Function InFolder(name As String) As String
        Return Path.Combine(_folder, name)
    End Function

    Private Shared ReadOnly Property CurrentVersion As String
        Get
            ' The main program's assembly version, so a file written with it opens with no
            ' older-format question.
            Return GetType(MainForm).Assembly.GetName().Version.ToString()
        End Get
    End Property

    ''' <summary>The natural gas preset in the main gas column, as chosen from the gas table menu.</summary>
    Private Shared Sub CloseWithoutSaving(frm As MainForm)
        ' A window the test has already closed is disposed and left alone.
        If frm.IsDisposed Then Exit Sub
        ' Clearing the unsaved flag first lets Close go through without the save question.
        AppUtilities.HasUnsavedChanges = False
        frm.Close()
    End Sub

    Private Shared Function PdfText(file As String) As String
        Using document As UglyToad.PdfPig.PdfDocument = UglyToad.PdfPig.PdfDocument.Open(file)
            ' Joins the text of every page with line feeds.
            Return String.Join(vbLf, document.GetPages().Select(Function(page) page.Text))
        End Using
    End Function

    ''' <summary>
    ''' Writes a project file field by field as Save writes it (same order and types): process 1
    ''' holds 90 % methane, 8 % ethane and 2 % nitrogen at 150 psiG suction, 450 psiG discharge and
    ''' 70 °F, 0 % relative humidity, 10 MMscfd, Detailed mode; the other five processes are empty.
    ''' </summary>
    Private Shared Sub WriteProjectFile(file As String, version As String)
        ' Grid rows, CAS numbers and mole % of the three gases.
        Dim rows() As Integer = {1, 2, 18}
        Dim cas() As String = {"74-82-8", "74-84-0", "7727-37-9"}
        Dim shares() As Single = {90, 8, 2}
        ' Humidity index 20 is the one the open test expects to read back as "0%".
        Const processes As Integer = 6, slots As Integer = 31, dryHumidity As Integer = 20
        Using writer As New BinaryWriter(IO.File.Open(file, FileMode.Create))
            ' The version string comes first; Open compares it with the program's own.
            writer.Write(version)
            For row = 0 To 395
                ' Row 18 finds index 2 and writes "2"; rows not listed in rows get "".
                Dim gas As Integer = Array.IndexOf(rows, row)
                ' 396 pairs of strings, the first of each pair holding a share.
                writer.Write(If(gas >= 0, CStr(shares(gas)), ""))
                writer.Write("")
            Next
            ' Four flow strings; the third, "10.00", is the one shown in column 3 of row 1.
            For Each flow In {"", "", "10.00", ""}
                writer.Write(flow)
            Next
            writer.Write(dryHumidity)
            ' Six Singles, among them 150 suction, 450 discharge and 70 suction temperature.
            For Each condition As Single In {14.7F, 150, 450, 70, 120, 110}
                writer.Write(condition)
            Next
            writer.Write(60.0F)
            writer.Write(14.696F)
            ' Eleven unit names, written in a fixed order.
            For Each unit In {"MMscfd", "lb/hr", "psiG", "psiA", "° F", "lb/ft³", "ft/s", "BTU/lb", "BTU/lb-°F", "cP", "BTU/hr-ft-°F"}
                writer.Write(unit)
            Next
            writer.Write(1)     ' the base menu's first checked item: 60 °F, 14.696 psiA
            writer.Write(0)     ' volumetric flow
            ' One block per process; only process 0 carries values, and the other five are written
            ' as zeros and empty strings.
            For process = 0 To processes - 1
                Dim used As Boolean = process = 0
                writer.Write(If(used, 14.7F, 0.0F))     ' Tolerance: atmospheric pressure
                writer.Write(0.0F)                      ' MaxX: mass flow
                writer.Write(If(used, 10.0F, 0.0F))     ' MinX: volumetric flow
                writer.Write(If(used, 110.0F, 0.0F))    ' Scale: cooler temperature
                For slot = 0 To slots - 1
                    ' Slots 0 to 2 of process 0 hold the three gases by CAS number and share.
                    Dim filled As Boolean = used AndAlso slot < cas.Length
                    writer.Write(If(filled, cas(slot), ""))
                    writer.Write(If(filled, shares(slot), 0.0F))
                    writer.Write("")
                    writer.Write(0.0F)
                Next
                writer.Write(If(used, 450.0F, 0.0F))    ' Margin: discharge pressure
                writer.Write(If(used, 150.0F, 0.0F))    ' Spacing: suction pressure
                ' dryHumidity and 0 are Integer, so this field goes in as an Int32 among the
                ' Singles.
                writer.Write(If(used, dryHumidity, 0))  ' Precision: humidity index
                writer.Write(0.0F)                      ' OffsetY, OffsetX: dropouts
                writer.Write(0.0F)
                writer.Write(If(used, 120.0F, 0.0F))    ' DashLength: side stream temperature
                writer.Write(If(used, 70.0F, 0.0F))     ' PenWidth: suction temperature
            Next
            writer.Write("")
            writer.Write("")
            ' Two Booleans; the first is false, so the file opens in Detailed mode.
            writer.Write(False)     ' Lite mode off: Detailed
            writer.Write(False)
            ' A second slot table: 6 processes × 31 slots of an empty string and a zero Single.
            For process = 0 To processes - 1
                For slot = 0 To slots - 1
                    writer.Write("")
                    writer.Write(0.0F)
                Next
            Next
            For process = 0 To processes - 1
                writer.Write(False)
            Next
            ' Process names "1" to "6", followed by the final "HP" string.
            For process = 1 To processes
                writer.Write(CStr(process))
            Next
            writer.Write("HP")
        End Using
    End Sub

End Class
