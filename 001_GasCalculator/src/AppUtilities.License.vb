' Checks the stored license key. It reads the key from a current-user registry key, creating the
' key when it is absent, assigns it to the shared License object and reports whether the status is
' Valid. License must be assigned beforehand.
Imports LogicNP.CryptoLicensing

Partial Module AppUtilities
	Public Const RegistryKeyPath As String = "Software\ACI ProSim Thermo\"
	Public Const TrialPeriodDays As Integer = 30
	Public License As CryptoLicense
	Public Function CheckLicense() As Boolean
		Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegistryKeyPath, False)
		If key Is Nothing Then
			key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryKeyPath)
		End If
		Dim licenseKey As String = CType(key.GetValue("LicenseKey", ""), String)
		License.LicenseCode = CType(key.GetValue("LicenseKey", licenseKey), String)
		If License.Status = LogicNP.CryptoLicensing.LicenseStatus.Valid Then
			Return True
		Else
			Return False
		End If
	End Function
End Module
