Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TrackerApp.Resources", GetType(Resources).Assembly)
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
        Friend ReadOnly Property FullSizeRender__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FullSizeRender (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Primary_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Primary_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_100_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-100-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_100_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-100-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_101_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-101-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_101_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-101-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_102_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-102-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_102_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-102-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_103_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-103-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_103_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-103-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_104_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-104-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_104_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-104-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_104_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-104-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_104_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-104-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_104_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-104-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_104_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-104-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_105_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-105-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_105_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-105-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_105_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-105-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_106_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-106-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_106_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-106-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_107_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-107-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_107_51_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-107-51-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_107_52_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-107-52-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_107_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-107-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_107_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-107-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_107_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-107-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_108_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-108-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_108_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-108-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_109_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-109-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_109_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-109-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_110_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-110-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_110_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-110-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_110_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-110-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_110_74_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-110-74-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_110_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-110-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_110_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-110-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_110_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-110-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_111_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-111-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_111_52_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-111-52-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_111_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-111-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_111_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-111-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_112_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-112-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_112_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-112-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_112_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-112-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_113_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-113-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_113_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-113-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_114_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-114-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_114_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-114-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_114_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-114-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_114_78_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-114-78-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_114_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-114-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_114_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-114-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_54_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-54-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_74_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-74-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_81_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-81-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_85_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-85-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_89_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-89-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_115_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-115-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_116_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-116-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_116_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-116-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_57_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-57-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_89_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-89-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_117_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-117-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_89_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-89-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_118_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-118-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_119_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-119-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_119_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-119-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_119_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-119-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_119_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-119-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_120_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-120-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_120_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-120-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_121_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-121-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_121_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-121-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_121_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-121-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_51_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-51-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_74_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-74-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_122_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-122-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_123_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-123-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_123_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-123-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_124_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-124-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_124_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-124-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_125_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-125-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_125_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-125-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_126_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-126-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_126_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-126-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_33_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-33-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_33_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-33-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_33_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-33-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_33_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-33-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_34_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-34-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_34_54_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-34-54-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_34_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-34-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_51_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-51-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_56_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-56-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_78_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-78-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_85_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-85-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_35_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-35-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_36_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-36-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_36_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-36-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_36_85_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-36-85-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_36_89_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-36-89-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_36_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-36-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_78_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-78-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_37_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-37-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_51_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-51-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_57_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-57-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_74_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-74-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_78_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-78-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_85_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-85-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_90_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-90-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_38_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-38-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_39_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-39-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_39_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-39-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_39_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-39-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_39_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-39-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_39_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-39-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_39_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-39-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_39_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-39-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_40_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-40-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_40_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-40-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_40_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-40-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_41_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-41-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_41_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-41-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_42_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-42-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_42_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-42-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_42_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-42-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_43_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-43-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_43_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-43-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_44_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-44-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_44_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-44-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_44_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-44-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_44_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-44-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_48_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-48-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_53_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-53-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_54_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-54-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_45_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-45-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_46_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-46-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_46_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-46-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_47_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-47-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_47_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-47-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_47_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-47-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_51_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-51-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_52_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-52-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_53_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-53-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_55_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-55-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_57_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-57-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_48_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-48-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_49_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-49-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_49_51_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-49-51-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_49_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-49-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_49_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-49-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_49_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-49-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_50_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-50-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_50_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-50-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_51_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-51-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_51_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-51-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_52_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-52-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_52_53_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-52-53-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_52_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-52-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_53_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-53-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_53_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-53-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_54_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-54-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_54_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-54-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_55_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-55-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_55_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-55-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_56_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-56-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_56_56_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-56-56-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_56_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-56-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_56_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-56-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_57_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-57-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_57_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-57-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_57_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-57-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_58_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-58-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_58_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-58-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_59_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-59-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_59_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-59-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_59_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-59-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_59_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-59-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_59_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-59-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_59_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-59-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_59_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-59-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_60_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-60-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_60_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-60-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_61_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-61-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_61_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-61-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_48_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-48-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_51_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-51-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_52_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-52-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_53_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-53-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_54_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-54-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_55_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-55-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_56_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-56-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_57_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-57-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_75_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-75-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_81_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-81-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_89_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-89-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_62_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-62-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_63_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-63-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_63_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-63-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_64_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-64-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_64_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-64-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_64_90_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-64-90-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_64_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-64-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_50_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-50-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_54_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-54-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_55_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-55-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_57_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-57-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_65_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-65-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_66_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-66-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_66_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-66-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_67_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-67-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_67_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-67-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_67_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-67-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_68_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-68-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_69_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-69-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_69_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-69-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_69_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-69-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_69_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-69-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_69_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-69-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_69_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-69-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_69_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-69-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_70_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-70-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_70_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-70-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_71_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-71-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_71_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-71-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_72_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-72-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_72_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-72-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_72_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-72-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_72_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-72-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_72_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-72-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_73_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-73-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_73_48_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-73-48-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_73_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-73-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_73_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-73-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_74_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-74-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_74_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-74-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_74_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-74-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_75_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-75-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_75_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-75-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_75_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-75-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_76_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-76-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_76_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-76-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_76_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-76-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_77_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-77-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_77_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-77-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_78_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-78-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_78_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-78-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_79_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-79-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_79_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-79-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_79_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-79-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_79_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-79-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_79_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-79-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_79_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-79-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_79_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-79-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_80_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-80-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_80_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-80-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_80_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-80-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_80_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-80-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_81_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-81-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_81_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-81-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_82_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-82-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_82_55_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-82-55-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_82_75_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-82-75-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_82_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-82-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_82_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-82-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_82_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-82-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_83_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-83-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_83_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-83-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_83_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-83-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_83_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-83-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_84_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-84-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_84_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-84-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_85_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-85-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_85_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-85-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_85_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-85-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_85_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-85-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_86_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-86-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_86_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-86-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_67_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-67-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_87_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-87-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_88_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-88-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_88_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-88-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_88_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-88-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_88_76_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-88-76-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_88_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-88-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_88_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-88-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_55_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-55-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_75_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-75-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_89_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-89-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_89_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-89-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_90_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-90-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_90_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-90-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_90_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-90-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_91_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-91-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_91_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-91-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_91_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-91-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_91_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-91-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_91_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-91-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_91_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-91-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_91_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-91-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_92_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-92-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_92_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-92-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_92_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-92-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_92_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-92-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_93_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-93-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_93_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-93-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_74_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-74-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_77_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-77-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_88_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-88-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_94_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-94-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_52_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-52-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_53_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-53-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_55_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-55-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_70_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-70-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_78_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-78-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_95_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-95-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_96_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-96-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_96_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-96-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_66_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-66-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_71_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-71-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_72_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-72-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_73_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-73-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_79_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-79-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_80_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-80-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_86_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-86-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_87_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-87-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_89_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-89-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_97_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-97-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_98_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-98-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_98_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-98-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_47_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-47-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_49_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-49-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_55_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-55-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_65_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-65-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_68_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-68-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_69_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-69-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_82_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-82-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_83_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-83-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_84_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-84-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property symbol_99_92_scale24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("symbol-99-92-scale24x24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
