Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module ThermoResources
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("eRCM_Thermo.Resources", GetType(ThermoResources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ACI_Ad1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ACI_Ad1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property ACI_Ad1_Link() As String
        Get
            Return ResourceManager.GetString("ACI_Ad1_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ACI_Ad2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ACI_Ad2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property ACI_Ad2_Link() As String
        Get
            Return ResourceManager.GetString("ACI_Ad2_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ACI_Ad3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ACI_Ad3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property ACI_Ad3_Link() As String
        Get
            Return ResourceManager.GetString("ACI_Ad3_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ACI_logo_average_size() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ACI_logo_average_size", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property MELVENIX_Ad1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MELVENIX_Ad1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property MELVENIX_Ad1_Link() As String
        Get
            Return ResourceManager.GetString("MELVENIX_Ad1_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property MELVENIX_Ad2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MELVENIX_Ad2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property MELVENIX_Ad2_Link() As String
        Get
            Return ResourceManager.GetString("MELVENIX_Ad2_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property MELVENIX_Ad3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MELVENIX_Ad3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property MELVENIX_Ad3_Link() As String
        Get
            Return ResourceManager.GetString("MELVENIX_Ad3_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property eRCM_Thermo_Splash_2023() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("eRCM_Thermo_Splash_2023", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property RENVATEC_Ad1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("RENVATEC_Ad1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property RENVATEC_Ad1_Link() As String
        Get
            Return ResourceManager.GetString("RENVATEC_Ad1_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property RENVATEC_Ad2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("RENVATEC_Ad2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property RENVATEC_Ad2_Link() As String
        Get
            Return ResourceManager.GetString("RENVATEC_Ad2_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property RENVATEC_Ad3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("RENVATEC_Ad3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property RENVATEC_Ad3_Link() As String
        Get
            Return ResourceManager.GetString("RENVATEC_Ad3_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Norsavik_Ad1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Norsavik_Ad1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property Norsavik_Ad1_Link() As String
        Get
            Return ResourceManager.GetString("Norsavik_Ad1_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Norsavik_Ad2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Norsavik_Ad2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property Norsavik_Ad2_Link() As String
        Get
            Return ResourceManager.GetString("Norsavik_Ad2_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Norsavik_Ad3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Norsavik_Ad3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property Norsavik_Ad3_Link() As String
        Get
            Return ResourceManager.GetString("Norsavik_Ad3_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PI_Ad1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PI_Ad1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PI_Ad2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PI_Ad2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PI_Ad3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PI_Ad3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property Process_Ad1_Link() As String
        Get
            Return ResourceManager.GetString("Process_Ad1_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property Process_Ad2_Link() As String
        Get
            Return ResourceManager.GetString("Process_Ad2_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend ReadOnly Property Process_Ad3_Link() As String
        Get
            Return ResourceManager.GetString("Process_Ad3_Link", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GalbeRia() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("GalbeRia", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GalbeRia_small() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("GalbeRia_small", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Table1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Table1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Table2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Table2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Table3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Table3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Table4() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Table4", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Table5() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Table5", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Thermo_Modeling_diagram_ACI() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Thermo_Modeling_diagram_ACI", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Module
