Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The program's resources (Resources.resx): placeholder images, the SKR chart of accounts and the
    ''' customized interface texts.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("dranovo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property FilterDelete2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FilterDelete2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PT_Ok_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PT_Ok_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PT_Cancel_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PT_Cancel_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Arrow_Left_Prof_Green_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Arrow_Left_Prof_Green_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OP10_Delete_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OP10_Delete_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OP10_Help_1_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OP10_Help_1_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OP10_Info_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OP10_Info_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Warning_Glossy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Warning_Glossy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pen_edit_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pen_edit_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xls1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("xls1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SKR() As Byte()
            Get
                Return CType(ResourceManager.GetObject("SKR", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property UltraResourceStrings() As Byte()
            Get
                Return CType(ResourceManager.GetObject("UltraResourceStrings", resourceCulture), Byte())
            End Get
        End Property
    End Module
End Namespace
