' Main window that shows two rotating advertising images, opens the matching link when one is
' double-clicked, lets the user set display units, and checks for other running copies before an
' automatic update downloads. RotateAds picks a brand and an ad number for each picture box,
' stores them in the box's Tag as "brand,ad", and loads the image through ApplyAdImage.
' OnAdDoubleClick reads the same Tag back to choose the link, so the brand and ad numbering in
' ApplyAdImage and OnAdDoubleClick must match. Rotation state is kept between calls in
' _pbAd1Cycle, _pbAd2Cycle and _pbAd2Variant. When the license check passes, the numeric license
' user data either hides the ads or fixes the first box's brand.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Dim _waterRowIndex As Integer = 0
    Dim _maxSumPs As Single = 10000
    Dim _minSumPs As Single = 0.1
    Dim _maxSumPd As Single = 20000
    Dim _minSumPd As Single = 0.1

    Dim _compressorMain As New Compressor_Resources.frmCompressorResourcesMain
    ''' <summary>
    ''' One shared generator, used only to pick a random starting point for a rotation counter that
    ''' is still 0.
    ''' </summary>
    Dim _random As Random = New Random

    ''' <summary>
    ''' Ad number (1 to 3) last shown in the first box; 0 means rotation has not started yet.
    ''' </summary>
    Dim _pbAd1Cycle As Integer
    ''' <summary>
    ''' Brand number last shown in the second box: 1 to 4 when unlicensed, and 1, 2, 3, 4 or 9 on
    ''' the licensed path.
    ''' </summary>
    Dim _pbAd2Cycle As Integer
    ''' <summary>
    ''' Ad number for the second box; it only advances when brand 1 comes round, so the other brands
    ''' reuse the current value.
    ''' </summary>
    Dim _pbAd2Variant As Integer

    Friend WithEvents AutomaticUpdater1 As wyDay.Controls.AutomaticUpdater

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The dialog is modal and is disposed once closed. Settings are saved and units reapplied
    ''' after every close, because the dialog result is not checked.
    ''' </summary>
    Private Sub ShowUnitsDialog(sender As Object, e As EventArgs) Handles mnuDefineUnits.Click
        Dim frmU As UnitsOfMeasureForm = New UnitsOfMeasureForm
        frmU.ShowDialog(Me)
        frmU.Dispose()
        AppUtilities.SaveSettings()
        ApplyDisplayUnits()
    End Sub

    ''' <summary>
    ''' Only asks when another process with the same name exists; answering No cancels the download,
    ''' and any other answer lets it go ahead.
    ''' </summary>
    Private Sub OnBeforeUpdate(sender As Object, e As wyDay.Controls.BeforeArgs) Handles AutomaticUpdater1.BeforeDownloading

        If IsAnotherInstanceRunning() Then
            Dim result As Integer = vbNo

            result = MsgBox("Make sure to SAVE and CLOSE any other open copies of this software prior to updating this software. Continue?", MsgBoxStyle.YesNo, "eRCM Thermo")

            If result = vbNo Then
                AutomaticUpdater1.Cancel()
            End If
        End If


    End Sub

    ''' <summary>
    ''' The returned list includes this process, so a count above 1 means at least one other copy.
    ''' Matching is by process name only.
    ''' </summary>
    Private Function IsAnotherInstanceRunning() As Boolean
        Dim processes() As Process

        processes = Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName)

        If processes.Length > 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub OnAdDoubleClick(sender As Object, e As EventArgs) Handles AdPictureTwo.DoubleClick, AdPictureOne.DoubleClick
        Dim pb As PictureBox

        If sender Is AdPictureOne Then
            pb = AdPictureOne
        Else
            pb = AdPictureTwo
        End If

        ' Tag text such as "9,2" gives BrandID 9 and AdID 2, which falls into Case 5 to 9 and
        ' opens the second link of that set. Brand or ad numbers outside the cases open nothing.
        Dim tag() As String = pb.Tag.ToString.Split(",")
        Dim BrandID As Integer = tag(0)
        Dim AdID As Integer = tag(1)

        Select Case BrandID
            Case 1
                Select Case AdID
                    Case 1
                        System.Diagnostics.Process.Start(ThermoResources.MELVENIX_Ad1_Link)
                    Case 2
                        System.Diagnostics.Process.Start(ThermoResources.MELVENIX_Ad2_Link)
                    Case 3
                        System.Diagnostics.Process.Start(ThermoResources.MELVENIX_Ad3_Link)
                End Select
            Case 2
                Select Case AdID
                    Case 1
                        System.Diagnostics.Process.Start(ThermoResources.RENVATEC_Ad1_Link)
                    Case 2
                        System.Diagnostics.Process.Start(ThermoResources.RENVATEC_Ad2_Link)
                    Case 3
                        System.Diagnostics.Process.Start(ThermoResources.RENVATEC_Ad3_Link)
                End Select
            Case 3
                Select Case AdID
                    Case 1
                        System.Diagnostics.Process.Start(ThermoResources.Norsavik_Ad1_Link)
                    Case 2
                        System.Diagnostics.Process.Start(ThermoResources.Norsavik_Ad2_Link)
                    Case 3
                        System.Diagnostics.Process.Start(ThermoResources.Norsavik_Ad3_Link)
                End Select
            Case 4
                Select Case AdID
                    Case 1
                        System.Diagnostics.Process.Start(ThermoResources.Process_Ad1_Link)
                    Case 2
                        System.Diagnostics.Process.Start(ThermoResources.Process_Ad2_Link)
                    Case 3
                        System.Diagnostics.Process.Start(ThermoResources.Process_Ad3_Link)
                End Select
            Case 5, 6, 7, 8, 9
                Select Case AdID
                    Case 1
                        System.Diagnostics.Process.Start(ThermoResources.ACI_Ad1_Link)
                    Case 2
                        System.Diagnostics.Process.Start(ThermoResources.ACI_Ad2_Link)
                    Case 3
                        System.Diagnostics.Process.Start(ThermoResources.ACI_Ad3_Link)
                End Select
        End Select


    End Sub


    ''' <summary>
    ''' Both images are cleared first, so a brand or ad number that ApplyAdImage does not handle
    ''' leaves the box blank. Unlicensed, the first box always shows brand 9 and the second box
    ''' cycles brands 1 to 4.
    ''' </summary>
    Private Sub RotateAds()

        AdPictureOne.BackgroundImage = Nothing
        AdPictureTwo.BackgroundImage = Nothing

        If AppUtilities.CheckLicense() = False Then
            ' The tag holds "brand,ad". OnAdDoubleClick splits it to pick a link, so it is kept in step
            ' with the image shown.
            If AdPictureOne.Tag Is Nothing Then AdPictureOne.Tag = 9 & "," & 1
            ' Next(1, 4) gives 1 to 3; after the increment and wrap, the first ad shown is 2, 3 or
            ' 1.
            If _pbAd1Cycle = 0 Then
                _pbAd1Cycle = _random.Next(1, 4)
            End If
            _pbAd1Cycle += 1
            If _pbAd1Cycle > 3 Then
                _pbAd1Cycle = 1
            End If
            Dim pbAd1AdNumber As Integer = _pbAd1Cycle
            AdPictureOne.Tag = 9 & "," & pbAd1AdNumber
            ApplyAdImage(AdPictureOne, 9, pbAd1AdNumber)

            If AdPictureTwo.Tag Is Nothing Then AdPictureTwo.Tag = 9 & "," & 1
            If _pbAd2Cycle = 0 Then
                ' Next(1, 5) gives 1 to 4; after the increment, 5 wraps to 1. So the sequence runs
                ' 1 to 4 from a random start.
                _pbAd2Cycle = _random.Next(1, 5)
            End If
            _pbAd2Cycle += 1
            If _pbAd2Cycle > 4 Then
                _pbAd2Cycle = 1
            End If
            Dim pbAd2BrandNumber As Integer = _pbAd2Cycle
            ' The variant is seeded only when brand 1 is not being shown. If brand 1 comes first
            ' while the variant is 0, the increment below makes it 1.
            If _pbAd2Variant = 0 And pbAd2BrandNumber <> 1 Then
                _pbAd2Variant = _random.Next(1, 4)
            End If
            ' Example: with variant 2, brands 2, 3 and 4 each show ad 2. When brand 1 comes round
            ' the variant moves to 3, and 4 wraps to 1.
            If pbAd2BrandNumber = 1 Then
                _pbAd2Variant += 1

                If _pbAd2Variant > 3 Then
                    _pbAd2Variant = 1
                End If
            End If
            Dim pbAd2AdNumber As Integer = _pbAd2Variant
            AdPictureTwo.Tag = pbAd2BrandNumber & "," & pbAd2AdNumber
            ApplyAdImage(AdPictureTwo, pbAd2BrandNumber, pbAd2AdNumber)
        Else
            ' The license user data is read as a number and converted with CInt; 0 turns the ads
            ' off, and any other value becomes the first box's brand.
            Dim status As Integer = CInt(AppUtilities.ParseFloatOrZero(AppUtilities.License.UserData))


            Select Case status
                Case 0
                    ' The Timer1.Enabled check makes hiding the boxes and narrowing the form
                    ' happen once, so later calls do not shrink the width again.
                    If Me.Timer1.Enabled = True Then
                        AdPictureOne.Visible = False
                        AdPictureTwo.Visible = False
                        Me.Width -= AdPictureOne.Width
                        Me.Timer1.Enabled = False
                    End If
                Case Else
                    ' A status outside 1 to 9 gets no image here and no link on double-click.
                    If AdPictureOne.Tag Is Nothing Then AdPictureOne.Tag = 9 & "," & 1
                    If _pbAd1Cycle = 0 Then
                        _pbAd1Cycle = _random.Next(1, 4)
                    End If
                    _pbAd1Cycle += 1
                    If _pbAd1Cycle > 3 Then
                        _pbAd1Cycle = 1
                    End If
                    Dim pbAd1AdNumber As Integer = _pbAd1Cycle
                    AdPictureOne.Tag = status & "," & pbAd1AdNumber
                    Dim pb1BrandID As Integer = status
                    ApplyAdImage(AdPictureOne, status, pbAd1AdNumber)

                    If AdPictureTwo.Tag Is Nothing Then AdPictureTwo.Tag = 9 & "," & 1
                    ' pb1Tag(0) holds the same brand as status, kept as text; Loop Until compares
                    ' it to the Integer counter through implicit conversion.
                    Dim pb1Tag() As String = AdPictureOne.Tag.ToString.Split(",")
                    If _pbAd2Cycle = 0 Then
                        _pbAd2Cycle = _random.Next(1, 5)
                    End If
                    ' The counter steps through 1, 2, 3, 4, 9: 5 is mapped to 9, and 10 wraps to
                    ' 1. It repeats until the brand differs from the first box's brand. Example:
                    ' status 9 with counter 4 gives 5, then 9 (equal, so it repeats), then 1. With
                    ' only one excluded value, the loop always ends within two steps.
                    Do
                        _pbAd2Cycle += 1
                        If _pbAd2Cycle > 5 Then
                            _pbAd2Cycle = 1
                        ElseIf _pbAd2Cycle = 5 Then
                            _pbAd2Cycle = 9
                        End If
                    Loop Until _pbAd2Cycle <> pb1Tag(0) And _pbAd2Cycle <> pb1BrandID

                    Dim pbAd2BrandNumber As Integer = _pbAd2Cycle
                    If _pbAd2Variant = 0 And pbAd2BrandNumber <> 1 Then
                        _pbAd2Variant = _random.Next(1, 4)
                    End If
                    If pbAd2BrandNumber = 1 Then
                        _pbAd2Variant += 1

                        If _pbAd2Variant > 3 Then
                            _pbAd2Variant = 1
                        End If
                    End If
                    Dim pbAd2AdNumber As Integer = _pbAd2Variant
                    AdPictureTwo.Tag = pbAd2BrandNumber & "," & pbAd2AdNumber
                    ApplyAdImage(AdPictureTwo, pbAd2BrandNumber, pbAd2AdNumber)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Brands 1 to 4 each have their own three images and brands 5 to 9 share one set. Any other
    ''' brand or ad number leaves the image as it was, which is cleared when called from RotateAds.
    ''' </summary>
    Private Sub ApplyAdImage(pb As PictureBox, BrandID As Integer, AdNumber As Integer)

        Select Case BrandID
            Case 1
                Select Case AdNumber
                    Case 1
                        pb.BackgroundImage = ThermoResources.MELVENIX_Ad1
                    Case 2
                        pb.BackgroundImage = ThermoResources.MELVENIX_Ad2
                    Case 3
                        pb.BackgroundImage = ThermoResources.MELVENIX_Ad3
                End Select
            Case 2
                Select Case AdNumber
                    Case 1
                        pb.BackgroundImage = ThermoResources.RENVATEC_Ad1
                    Case 2
                        pb.BackgroundImage = ThermoResources.RENVATEC_Ad2
                    Case 3
                        pb.BackgroundImage = ThermoResources.RENVATEC_Ad3
                End Select
            Case 3
                Select Case AdNumber
                    Case 1
                        pb.BackgroundImage = ThermoResources.Norsavik_Ad1
                    Case 2
                        pb.BackgroundImage = ThermoResources.Norsavik_Ad2
                    Case 3
                        pb.BackgroundImage = ThermoResources.Norsavik_Ad3
                End Select
            Case 4
                Select Case AdNumber
                    Case 1
                        pb.BackgroundImage = ThermoResources.PI_Ad1
                    Case 2
                        pb.BackgroundImage = ThermoResources.PI_Ad2
                    Case 3
                        pb.BackgroundImage = ThermoResources.PI_Ad3
                End Select
            Case 5, 6, 7, 8, 9
                Select Case AdNumber
                    Case 1
                        pb.BackgroundImage = ThermoResources.ACI_Ad1
                    Case 2
                        pb.BackgroundImage = ThermoResources.ACI_Ad2
                    Case 3
                        pb.BackgroundImage = ThermoResources.ACI_Ad3
                End Select
        End Select
    End Sub


End Class
