' Holds the program's shared state: the four stream calculators, display units, base conditions,
' plot view values and status flags. SaveSettings writes a fixed sequence of unit strings, two
' Singles and an Int32 to a binary file at SettingsFilePath, and LoadSettings reads the same
' sequence back, so the two must change together and keep the same order. The user32 SendMessage
' and GDI32 BitBlt imports are declared here. SuspendRedraw and EnableRedraw bracket bulk control
' updates with WM_SETREDRAW, and BitBlt serves the screen capture helpers. ParseFloatOrZero turns
' text into a Single and gives 0 for anything it cannot parse.
Imports System.IO

Partial Module AppUtilities
	Public PrimaryStreamCalculator As SFAStreamCalculator.SFAStreamCalculator
	Public SecondaryStreamCalculator As SFAStreamCalculator.SFAStreamCalculator
	Public TertiaryStreamCalculator As SFAStreamCalculator.SFAStreamCalculator
	Public QuaternaryStreamCalculator As SFAStreamCalculator.SFAStreamCalculator
    ''' <summary>
    ''' Read by ApplyConvergenceCriterion: 0, 1 and 2 select 1e-12, 1e-9 and 1e-4, and any other
    ''' value leaves a calculator's criterion as it was.
    ''' </summary>
    Public ConvergenceLevel As Integer
    Public VolumeFlowDisplayUnit As String
    Public MassFlowDisplayUnit As String
    Public GaugePressureDisplayUnit As String
    Public AbsPressureDisplayUnit As String
    Public TemperatureDisplayUnit As String
    Public DensityDisplayUnit As String
    Public SoundSpeedDisplayUnit As String
    Public EnthalpyDisplayUnit As String
    Public EntropyDisplayUnit As String
    Public ViscosityDisplayUnit As String
    Public ConductivityDisplayUnit As String
    Public PowerDisplayUnit As String
    ''' <summary>
    ''' The flow-grid units are not part of the settings file.
    ''' </summary>
    Public FlowGridVolumeUnit As String
    Public FlowGridMassUnit As String
    Public TextField15 As String
    Public TextField16 As String
    Public TextField17 As String
    Public TextField18 As String
    Public TextField19 As String
    Public TextField20 As String
    Public TextField21 As String
    Public TextField22 As String
    Public TextField23 As String
    Public TextField24 As String
    Public ThermoTableStream As Integer
    Public IsMainGasValid As Boolean
    Public IsCompressorGasValid As Boolean
    Public IsSideStreamValid As Boolean
    Public IsFinalGasValid As Boolean
    Public IsWetGas As Boolean
    Public IsCalculating As Boolean
    ''' <summary>
    ''' Must be set before SaveSettings or LoadSettings, since both use it as the full file path.
    ''' </summary>
    Public SettingsFilePath As String
    Public ProgramFolder As String
    Public BaseTemperatureF As Single
    Public BasePressurePSIA As Single
    Public SavedIntegerSetting As Integer
    Public CustomBaseCancelled As Boolean
    Public CurrentFilePath As String
    Public AxisMinX As Single
    Public AxisMaxX As Single
    Public AxisMinY As Single
    Public AxisMaxY As Single
    Public ZoomFactor As Single
    Public PanOffsetX As Single
    Public PanOffsetY As Single
    Public LineWidth As Single
    Public MarkerSize As Single
    Public LabelFontSize As Single
    Public TickSpacing As Single
    Public GridSpacing As Single
    ''' <summary>
    ''' Redraw message number: wParam 0 stops repainting and 1 resumes it.
    ''' </summary>
    Private Const WM_SETREDRAW As Integer = 11
    <System.Runtime.InteropServices.DllImport("user32", _
        EntryPoint:="SendMessageA", ExactSpelling:=True, _
        CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Public Function SendMessage(ByVal hWnd As Integer, _
        ByVal wMsg As Integer, _
        ByVal wParam As Integer, _
        ByVal lParam As Integer) As Integer
    End Function

    Public HasUnsavedChanges As Boolean = True
    <System.Runtime.InteropServices.DllImport("GDI32.DLL", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True, _
      EntryPoint:="BitBlt")> Public Function BitBlt( _
          ByVal hdcDest As System.IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, _
          ByVal hdcSrc As System.IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As System.Int32) As Boolean
    End Function

    Public Sub EnableRedraw( _
        ByVal ctl As Control, _
        ByVal refreshNow As Boolean)

        ' Repainting stays off after SuspendRedraw until this runs, so the two calls must be
        ' paired; a refresh then paints everything that changed in the meantime.
        SendMessage(ctl.Handle, _
            WM_SETREDRAW, 1, 0)
        If (refreshNow) Then
            ctl.Refresh()
            If (TypeOf (ctl) Is Form) Then
                Dim targetForm As Form = CType(ctl, Form)
                ' Toggling TopMost raises the form to the front without leaving it always on top.
                targetForm.TopMost = True
                targetForm.TopMost = False
            End If
        End If
    End Sub

    Public Sub SuspendRedraw( _
        ByVal ctl As Control)

        SendMessage(ctl.Handle, _
            WM_SETREDRAW, 0, 0)
    End Sub

    Public Sub SaveSettings()
        Try
            Dim filePath As String = SettingsFilePath
            ' The old file is deleted first because OpenOrCreate does not truncate, so a shorter
            ' write would otherwise leave stale bytes.
            If File.Exists(filePath) Then File.Delete(filePath)

            If Not Directory.Exists(System.Environment.GetFolderPath( _
                Environment.SpecialFolder.Personal) & "\ACI ProSim Thermo") Then _
                Directory.CreateDirectory(System.Environment.GetFolderPath( _
                Environment.SpecialFolder.Personal) & "\ACI ProSim Thermo")
            ' Strings are length-prefixed. A Nothing unit string throws, which ends the write, is
            ' reported in the message box and leaves a shortened file.
            Using writer As New BinaryWriter(File.Open(filePath, FileMode.OpenOrCreate, FileAccess.Write))
                writer.Write(VolumeFlowDisplayUnit)
                writer.Write(MassFlowDisplayUnit)
                writer.Write(GaugePressureDisplayUnit)
                writer.Write(AbsPressureDisplayUnit)
                writer.Write(TemperatureDisplayUnit)
                writer.Write(DensityDisplayUnit)
                writer.Write(SoundSpeedDisplayUnit)
                writer.Write(EnthalpyDisplayUnit)
                writer.Write(EntropyDisplayUnit)
                writer.Write(ViscosityDisplayUnit)
                writer.Write(ConductivityDisplayUnit)
                writer.Write(BaseTemperatureF)
                writer.Write(BasePressurePSIA)
                writer.Write(SavedIntegerSetting) 'user update time
                ' Written last, and LoadSettings reads it only when bytes remain, so files that
                ' end after the Int32 still load.
                writer.Write(PowerDisplayUnit)
            End Using
        Catch ex As Exception
            MsgBox("Failed to save User Settings: " & ex.Message)
        End Try
    End Sub
    Public Function LoadSettings() As Boolean
        Try
            Dim filePath As String = SettingsFilePath
            ' A missing file is not an error: the fields keep their current values and True is
            ' returned.
            If File.Exists(filePath) Then

                Using reader As New BinaryReader(File.Open(filePath, FileMode.Open, FileAccess.Read, FileShare.Read))
                    VolumeFlowDisplayUnit = reader.ReadString()
                    MassFlowDisplayUnit = reader.ReadString()
                    GaugePressureDisplayUnit = reader.ReadString()
                    AbsPressureDisplayUnit = reader.ReadString()
                    TemperatureDisplayUnit = reader.ReadString()
                    DensityDisplayUnit = reader.ReadString()
                    SoundSpeedDisplayUnit = reader.ReadString()
                    EnthalpyDisplayUnit = reader.ReadString()
                    EntropyDisplayUnit = reader.ReadString()
                    ViscosityDisplayUnit = reader.ReadString()
                    ConductivityDisplayUnit = reader.ReadString()
                    BaseTemperatureF = reader.ReadSingle()
                    BasePressurePSIA = reader.ReadSingle()
                    SavedIntegerSetting = reader.ReadInt32() 'update time
                    ' This trailing field is optional; without it, PowerDisplayUnit keeps its
                    ' prior value.
                    If reader.BaseStream.Position < reader.BaseStream.Length Then PowerDisplayUnit = reader.ReadString()
                End Using

            End If
            Return True
        Catch ex As Exception
            ' Any read failure, such as a short file, returns False, and fields read before the
            ' failure keep their new values.
            Return False
        End Try
    End Function

	''' <summary>
	''' Parses with the current culture. Nothing, empty or non-numeric text all give 0, so a failed
	''' parse can't be told apart from a real zero.
	''' </summary>
	Public Function ParseFloatOrZero(ByVal text As String) As Single
		Dim result As Single
		If Not Single.TryParse(text, result) Then
			Return 0F
		End If
        Return result
	End Function

End Module
