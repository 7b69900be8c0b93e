Imports System.Reflection

''' <summary>
''' Drives the main window's Help menu items as a user would. Dialogs are answered by timers started
''' before each click, because a click that shows a modal window returns only after that window
''' closes.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub RegisteringAMadeUpKeyStoresItAndIsRefused()
        Dim frm As MainForm = StartMainForm()
        ' The message and status are filled in by the timer callbacks below and read only after
        ' the menu click has returned.
        Dim message As String = ""
        Dim status As String = ""
        Try
            ' The user types a key into Register Software and presses Activate; the refusal box
            ' opens over the dialog and is answered, then the dialog is closed.
            Dim answerRefusal As Action(Of Form) =
                Sub(box)
                    ' The refusal box is recognised only by its form name. Its text is taken from
                    ' the lblMessage label before its default button dismisses it.
                    message = box.Controls.Find("lblMessage", True)(0).Text
                    box.AcceptButton.PerformClick()
                End Sub
            Dim registerKey As Action(Of Form) =
                Sub(f)
                    Dim dialog As RegisterSoftwareForm = CType(f, RegisterSoftwareForm)
                    dialog.TextBox1.Text = "MADE-UP-1234"
                    dialog.cmdActivate.PerformClick()
                    ' This line runs after the Activate handler has returned, and that happens
                    ' only once the refusal box it opened has been answered. So the label already
                    ' shows the outcome of the refused key.
                    status = dialog.lblLicensedTo.Text
                    dialog.cmdCancel.PerformClick()
                End Sub
            ' Both watchers are started before the click. Their ticks run inside the register
            ' dialog's modal loop, and the refusal watcher also fires while Activate waits on its
            ' box. Each watcher stops itself after acting once, and Using disposes both even if
            ' nothing matched.
            Using refusal As Timer = WhenOpen(Function(f) f.Name = "ACIMsgBoxForm", answerRefusal),
                  register As Timer = WhenOpen(Function(f) TypeOf f Is RegisterSoftwareForm, registerKey)
                frm.mnuRegisterSoftware.PerformClick()
            End Using

            Assert.StartsWith("Invalid license.", message)
            Assert.Equal("Not Licensed.", status)
            ' The key is kept under the path the licence check reads, and the check read it back.
            Using key As Microsoft.Win32.RegistryKey = SettingsKey()
                Assert.Equal("MADE-UP-1234", key.GetValue("LicenseKey"))
            End Using
            ' The key read back from the registry is held in the licence object even though it was
            ' refused.
            Assert.Equal("MADE-UP-1234", AppUtilities.License.LicenseCode)
            ' A refused key leaves the window in demo mode, with a brand 9 ad in slot one.
            Assert.True(frm.lblDemoMode.Visible)
            Assert.StartsWith("9,", CStr(frm.AdPictureOne.Tag))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnlicensedAdsRotateBrandNineInSlotOneAndBrandsOneToFourInSlotTwo()
        Dim frm As MainForm = StartMainForm()
        Try
            ' Each picture's Tag holds "brand,ad". The starting values are read from what the form
            ' showed at start, so the test does not depend on which pictures come first.
            Dim lastAd As Integer = CInt(CStr(frm.AdPictureOne.Tag).Split(","c)(1))
            Dim lastBrand As Integer = CInt(CStr(frm.AdPictureTwo.Tag).Split(","c)(0))
            Dim lastVariant As Integer = CInt(CStr(frm.AdPictureTwo.Tag).Split(","c)(1))
            ' Eight ticks go exactly twice round slot two's four brands, so brand 1 comes up twice
            ' whatever brand came first.
            For tick = 1 To 8
                ' Runs the rotation at once instead of waiting for the timer's real interval.
                RaiseTick(frm.Timer1)
                Dim one() As String = CStr(frm.AdPictureOne.Tag).Split(","c)
                Dim two() As String = CStr(frm.AdPictureTwo.Tag).Split(","c)
                ' Slot one keeps brand 9 and steps through its three ads.
                Assert.Equal("9", one(0))
                ' For example, after ad 3, 3 Mod 3 + 1 gives 1, and after ad 1 it gives 2.
                Assert.Equal(lastAd Mod 3 + 1, CInt(one(1)))
                ' Slot two steps through brands 1 to 4; only brand 1 moves on to its next ad.
                Assert.Equal(lastBrand Mod 4 + 1, CInt(two(0)))
                ' The second number carries over between brands: "4,2" followed by "1,3", then
                ' "2,3". Only the arrival of brand 1 advances it.
                Assert.Equal(If(two(0) = "1", lastVariant Mod 3 + 1, lastVariant), CInt(two(1)))
                Assert.NotNull(frm.AdPictureOne.BackgroundImage)
                Assert.NotNull(frm.AdPictureTwo.BackgroundImage)
                lastAd = CInt(one(1))
                lastBrand = CInt(two(0))
                lastVariant = CInt(two(1))
            Next
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsVersionPublishDateAndCopyrightOfTheAssembly()
        Dim frm As MainForm = StartMainForm()
        Dim labels As String() = Nothing
        Try
            Dim readLabels As Action(Of Form) =
                Sub(f)
                    Dim about As AboutForm = CType(f, AboutForm)
                    ' The labels are copied while the box is open. The box is then closed from the
                    ' callback so that the menu click can return.
                    labels = {about.lblVersion.Text, about.lblPublishDate.Text, about.lblCopyright.Text}
                    about.Close()
                End Sub
            Using WhenOpen(Function(f) TypeOf f Is AboutForm, readLabels)
                frm.mnuAbout.PerformClick()
            End Using
            ' The expected publish date is the last write time of the file of the assembly that
            ' holds MainForm.
            Dim exe As String = GetType(MainForm).Assembly.Location
            Assert.Equal("Version: 1.10.2.0", labels(0))
            Assert.Equal("Publish Date: " & IO.File.GetLastWriteTime(exe).ToString("yyyy-MMM-dd"), labels(1))
            Assert.StartsWith("Copyright ©", labels(2))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CompressorResourcesOpensCentredAndASecondClickKeepsTheSameWindow()
        Dim frm As MainForm = StartMainForm()
        Try
            frm.mnuCompRes.PerformClick()
            ' Single throws unless exactly one resources window is open, so this also checks that
            ' the click opened only one.
            Dim resources As Form = OpenResourceWindows().Single()
            Assert.True(resources.Visible)
            ' The window is centred on the main form at left = main left + (main width − window
            ' width) / 2, rounded by CInt. For example, main at 100 with width 800 and a window of
            ' width 400 gives 300.
            Assert.Equal(CInt(frm.Left + (frm.Width - resources.Width) / 2), resources.Left)
            Assert.Equal(CInt(frm.Top + (frm.Height - resources.Height) / 2), resources.Top)

            ' A second click while the window is open must bring back the same instance, not
            ' create another.
            frm.mnuCompRes.PerformClick()
            Assert.Same(resources, OpenResourceWindows().Single())
            Assert.True(resources.Visible)

            ' Once the user has closed it, the item opens a new window.
            resources.Close()
            frm.mnuCompRes.PerformClick()
            Assert.NotSame(resources, OpenResourceWindows().Single())
            ' The new window is closed here so that it does not stay open into later tests.
            OpenResourceWindows().Single().Close()
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CheckForUpdatesAnswersThatNoUpdateIsAvailable()
        Dim frm As MainForm = StartMainForm()
        Try
            ' The answerer clicks OK on each message box and records it. The check runs after the
            ' click has returned, while still inside the Using.
            Using answers As New DialogAnswerer("OK")
                frm.mnuUpdates.PerformClick()
                Assert.Contains(answers.Seen, Function(s) s.EndsWith("no update is available."))
            End Using
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Acts once on the first visible form that matches, as soon as it opens (a modal one
    ''' included), as a user does with a window that has just come up. Dispose stops the watch.
    ''' </summary>
    Private Shared Function WhenOpen(match As Func(Of Form, Boolean), action As Action(Of Form)) As Timer
        ' A WinForms timer keeps ticking in any modal loop on the UI thread, which is how the
        ' watch reaches windows shown with ShowDialog.
        Dim watch As New Timer With {.Interval = 50}
        AddHandler watch.Tick,
            Sub()
                ' Only visible forms count, so a form that is created but not yet shown is passed
                ' over.
                Dim found As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                If found Is Nothing Then Exit Sub
                ' Stopping before acting keeps a tick that arrives during the action's own modal
                ' work from acting a second time.
                watch.Stop()
                action(found)
            End Sub
        watch.Start()
        Return watch
    End Function

    ''' <summary>Raises the timer's Tick as the elapsed interval would.</summary>
    Private Shared Sub RaiseTick(timer As Timer)
        ' OnTick is not public, so it is invoked by reflection. It raises Tick synchronously on
        ' the calling thread.
        GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(timer, {EventArgs.Empty})
    End Sub

    Private Shared Function OpenResourceWindows() As List(Of Form)
        ' Filters the open forms by the exact resources window type.
        Return Application.OpenForms.OfType(Of Compressor_Resources.frmCompressorResourcesMain)().Cast(Of Form)().ToList()
    End Function

End Class
