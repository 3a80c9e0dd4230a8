Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("UpdateChecker.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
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
        
        Friend ReadOnly Property amazon_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("amazon_logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Bitcoin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bitcoin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CSVview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CSVview", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property error_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("error_icon", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ETC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ETC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ETH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ETH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ETH___Copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ETH___Copy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Excel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Excel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Icon_74_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Icon_74_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Jallevel_Update_Checker1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Jallevel_Update_Checker1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Komms_Update_Checker1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Komms_Update_Checker1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BRITENIX_104x115_ani() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BRITENIX_104x115_ani", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BRITENIX_104x115_fest() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BRITENIX_104x115_fest", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Notepad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Notepad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Open", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PayPal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PayPal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StartComponentCleanup() As String
            Get
                Return ResourceManager.GetString("StartComponentCleanup", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Update_LDR() As String
            Get
                Return ResourceManager.GetString("Update_LDR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Update_Manual() As String
            Get
                Return ResourceManager.GetString("Update_Manual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Update_Normal() As String
            Get
                Return ResourceManager.GetString("Update_Normal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_boot_2_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_boot_2_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_Core_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_Core_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_DataCenter_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_DataCenter_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_Essentials_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_Essentials_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_Foundation_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_Foundation_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_HyperV_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_HyperV_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_StorageStd_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_StorageStd_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w2012R2_StorageWG_Ref() As String
            Get
                Return ResourceManager.GetString("w2012R2_StorageWG_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_arm_boot_1_Ref() As String
            Get
                Return ResourceManager.GetString("w81_arm_boot_1_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_arm_boot_2_Ref() As String
            Get
                Return ResourceManager.GetString("w81_arm_boot_2_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_arm_Ref() As String
            Get
                Return ResourceManager.GetString("w81_arm_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_arm_WinRE_Ref() As String
            Get
                Return ResourceManager.GetString("w81_arm_WinRE_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x64_boot_1_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x64_boot_1_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x64_boot_2_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x64_boot_2_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x64_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x64_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x64_WinRe_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x64_WinRe_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x86_boot_1_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x86_boot_1_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x86_boot_2_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x86_boot_2_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x86_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x86_Ref", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property w81_x86_WinRe_Ref() As String
            Get
                Return ResourceManager.GetString("w81_x86_WinRe_Ref", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht ein lokalisiertes Symbol vom Typ System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property Windows_Update_neu() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Windows_Update_neu", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
