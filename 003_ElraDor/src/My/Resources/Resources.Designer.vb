Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ElraDor.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnClassic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnClassic", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnDesigner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDesigner", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HideSloper() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HideSloper", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ShowSloper() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ShowSloper", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Bicep.
        '''</summary>
        Friend ReadOnly Property strBicep() As String
            Get
                Return ResourceManager.GetString("strBicep", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Back Slope.
        '''</summary>
        Friend ReadOnly Property strBSlope() As String
            Get
                Return ResourceManager.GetString("strBSlope", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Back Width.
        '''</summary>
        Friend ReadOnly Property strBWidth() As String
            Get
                Return ResourceManager.GetString("strBWidth", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Calculations.
        '''</summary>
        Friend ReadOnly Property strCalc() As String
            Get
                Return ResourceManager.GetString("strCalc", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Back Center Length.
        '''</summary>
        Friend ReadOnly Property strCb() As String
            Get
                Return ResourceManager.GetString("strCb", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Front Center Length.
        '''</summary>
        Friend ReadOnly Property strCf() As String
            Get
                Return ResourceManager.GetString("strCf", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Charts.
        '''</summary>
        Friend ReadOnly Property strCharts() As String
            Get
                Return ResourceManager.GetString("strCharts", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Chest.
        '''</summary>
        Friend ReadOnly Property strChest() As String
            Get
                Return ResourceManager.GetString("strChest", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Crotch.
        '''</summary>
        Friend ReadOnly Property strCrotch() As String
            Get
                Return ResourceManager.GetString("strCrotch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Decimal.
        '''</summary>
        Friend ReadOnly Property strDecimal() As String
            Get
                Return ResourceManager.GetString("strDecimal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ease.
        '''</summary>
        Friend ReadOnly Property strEase() As String
            Get
                Return ResourceManager.GetString("strEase", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Front Slope.
        '''</summary>
        Friend ReadOnly Property strFSlope() As String
            Get
                Return ResourceManager.GetString("strFSlope", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Front Width.
        '''</summary>
        Friend ReadOnly Property strFWidth() As String
            Get
                Return ResourceManager.GetString("strFWidth", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Garments.
        '''</summary>
        Friend ReadOnly Property strGarments() As String
            Get
                Return ResourceManager.GetString("strGarments", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Guide Sheet.
        '''</summary>
        Friend ReadOnly Property strGuideSheet() As String
            Get
                Return ResourceManager.GetString("strGuideSheet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Height.
        '''</summary>
        Friend ReadOnly Property strHeight() As String
            Get
                Return ResourceManager.GetString("strHeight", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Help.
        '''</summary>
        Friend ReadOnly Property strHelp() As String
            Get
                Return ResourceManager.GetString("strHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hip.
        '''</summary>
        Friend ReadOnly Property strHip() As String
            Get
                Return ResourceManager.GetString("strHip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Neck.
        '''</summary>
        Friend ReadOnly Property strNeck() As String
            Get
                Return ResourceManager.GetString("strNeck", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Open.
        '''</summary>
        Friend ReadOnly Property strOpen() As String
            Get
                Return ResourceManager.GetString("strOpen", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Open Folder.
        '''</summary>
        Friend ReadOnly Property strOpenFolder() As String
            Get
                Return ResourceManager.GetString("strOpenFolder", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PE.
        '''</summary>
        Friend ReadOnly Property strPE() As String
            Get
                Return ResourceManager.GetString("strPE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Print.
        '''</summary>
        Friend ReadOnly Property strPrint() As String
            Get
                Return ResourceManager.GetString("strPrint", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Save.
        '''</summary>
        Friend ReadOnly Property strSave() As String
            Get
                Return ResourceManager.GetString("strSave", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Set Defaults.
        '''</summary>
        Friend ReadOnly Property strSetDefaults() As String
            Get
                Return ResourceManager.GetString("strSetDefaults", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Shoulder.
        '''</summary>
        Friend ReadOnly Property strShlth() As String
            Get
                Return ResourceManager.GetString("strShlth", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Shoulder to Bust Point.
        '''</summary>
        Friend ReadOnly Property strShoulderBustPt() As String
            Get
                Return ResourceManager.GetString("strShoulderBustPt", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Show in Full Screen.
        '''</summary>
        Friend ReadOnly Property strShowFullScreen() As String
            Get
                Return ResourceManager.GetString("strShowFullScreen", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Show Welcome Screen.
        '''</summary>
        Friend ReadOnly Property strShowWelcome() As String
            Get
                Return ResourceManager.GetString("strShowWelcome", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Sloper.
        '''</summary>
        Friend ReadOnly Property strSloper() As String
            Get
                Return ResourceManager.GetString("strSloper", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Summary.
        '''</summary>
        Friend ReadOnly Property strSummary() As String
            Get
                Return ResourceManager.GetString("strSummary", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Waist.
        '''</summary>
        Friend ReadOnly Property strWaist() As String
            Get
                Return ResourceManager.GetString("strWaist", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Weight.
        '''</summary>
        Friend ReadOnly Property strWeight() As String
            Get
                Return ResourceManager.GetString("strWeight", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Wild Styles.
        '''</summary>
        Friend ReadOnly Property strWildStyles() As String
            Get
                Return ResourceManager.GetString("strWildStyles", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Yoke Curve.
        '''</summary>
        Friend ReadOnly Property strYC() As String
            Get
                Return ResourceManager.GetString("strYC", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Zoom All.
        '''</summary>
        Friend ReadOnly Property strZoomAll() As String
            Get
                Return ResourceManager.GetString("strZoomAll", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Zoom Window.
        '''</summary>
        Friend ReadOnly Property strZoomWindow() As String
            Get
                Return ResourceManager.GetString("strZoomWindow", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property update() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("update", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
