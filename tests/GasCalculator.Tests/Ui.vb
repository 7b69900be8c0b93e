Imports System.Reflection

''' <summary>
''' Answers the modal windows a job opens, one answer each in turn, as a user would: a WinForms
''' timer finds each modal form. A file dialog gets the answer typed as its file name and its
''' Open/Save button clicked ("Cancel" or no answer cancels it); a message box gets the button
''' with the answer's text clicked (it is closed when no answer is left or no button has that
''' text) and is recorded in Seen as "title: message".
''' </summary>
Friend Class DialogAnswerer
    Implements IDisposable

    Private WithEvents _timer As New Timer With {.Interval = 50}
    Private ReadOnly _answers As Queue(Of String)
    Public ReadOnly Seen As New List(Of String)
    Private _clicking As Form

    Public Sub New(ParamArray answers() As String)
        _answers = New Queue(Of String)(answers)
        _timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles _timer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not box.Modal OrElse Not box.Visible OrElse box Is _clicking Then Continue For
            Dim wanted As String = If(_answers.Count > 0, _answers.Dequeue(), Nothing)
            Dim fileName As ComboBox = box.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            If box.GetType().Assembly Is GetType(Form).Assembly AndAlso fileName IsNot Nothing AndAlso box.AcceptButton IsNot Nothing Then
                If wanted Is Nothing OrElse wanted = "Cancel" Then
                    CType(box.CancelButton, Button).PerformClick()
                Else
                    fileName.Text = wanted
                    ClickSoon(box, CType(box.AcceptButton, Button))
                End If
            Else
                Seen.Add(box.Text & ": " & MessageOf(box))
                Dim button As Button = FindButton(box, wanted)
                If button Is Nothing Then box.Close() Else button.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicks a file dialog's Open/Save button from a timer of its own, so that a box the dialog
    ''' opens in turn (a missing file, say) is answered by the next ticks rather than waiting on
    ''' this one.
    ''' </summary>
    Private Sub ClickSoon(box As Form, button As Button)
        _clicking = box
        Dim clicker As New Timer With {.Interval = 1}
        AddHandler clicker.Tick, Sub()
                                     clicker.Dispose()
                                     ' A folder selected in the dialog's list would be opened
                                     ' instead of the typed name.
                                     For Each list In box.Controls.OfType(Of ListView)()
                                         list.SelectedItems.Clear()
                                     Next
                                     button.PerformClick()
                                     _clicking = Nothing
                                 End Sub
        clicker.Start()
    End Sub

    Private Shared Function FindButton(parent As Control, text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text = text Then Return CType(child, Button)
            Dim found As Button = FindButton(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Private Shared Function MessageOf(box As Form) As String
        Dim label() As Control = box.Controls.Find("lblMessage", True)
        If label.Length > 0 Then Return label(0).Text
        Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If field IsNot Nothing Then Return CStr(field.GetValue(box))
        Return ""
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

Friend Module Ui

    ''' <summary>Lets the forms handle their messages for a while.</summary>
    Public Sub Pump(milliseconds As Integer)
        Dim stopAt As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < stopAt
    End Sub

    Public Function SettingsKey() As Microsoft.Win32.RegistryKey
        Return Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppUtilities.RegistryKeyPath)
    End Function

    Public Function SettingsFile() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "/ACI ProSim Thermo/UserSettings.dat"
    End Function

    ''' <summary>
    ''' Opens the main window as the launcher does, on a machine where the license agreement has
    ''' been accepted and, unless kept, no user settings are saved. The test host's own command
    ''' line makes the window report a missing file; that box is answered.
    ''' </summary>
    Public Function StartMainForm(Optional keepSettings As Boolean = False) As MainForm
        Using key As Microsoft.Win32.RegistryKey = SettingsKey()
            key.SetValue("LicenseAccept", "1")
            key.SetValue("LicenseKey", "")
        End Using
        If Not keepSettings AndAlso IO.File.Exists(SettingsFile) Then IO.File.Delete(SettingsFile)
        If AppUtilities.License Is Nothing Then AppUtilities.License = New LogicNP.CryptoLicensing.CryptoLicense("")
        Dim frm As New MainForm
        Using New DialogAnswerer()
            frm.Show()
            Pump(100)
        End Using
        Return frm
    End Function

    ''' <summary>Picks Typical Natural Gas from the gas table's menu, in column 3 or 6.</summary>
    Public Sub NaturalGas(frm As MainForm, Optional column As Integer = 3)
        frm.gridGases.CurrentCell = frm.gridGases(column, 1)
        frm.mnuQuickNatGas.PerformClick()
    End Sub

    ''' <summary>Closes the main window, answering No to its unsaved-changes question.</summary>
    Public Sub CloseDiscarding(frm As Form)
        Using New DialogAnswerer("No")
            frm.Close()
        End Using
    End Sub

    ''' <summary>Types a value into a grid cell and ends the edit, as a user does.</summary>
    Public Sub TypeInto(grid As DataGridView, column As Integer, row As Integer, text As String)
        grid.CurrentCell = grid(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

End Module
