Option Strict On
Option Explicit On

Namespace My.Resources

    'The texts of the project: the logger's device commands, file name pieces and messages
    '(Resources.resx).
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CYTATOR.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property SDL() As String
            Get
                Return ResourceManager.GetString("SDL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FFF() As String
            Get
                Return ResourceManager.GetString("FFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AA() As String
            Get
                Return ResourceManager.GetString("AA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HH1() As String
            Get
                Return ResourceManager.GetString("HH1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RR() As String
            Get
                Return ResourceManager.GetString("RR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CC() As String
            Get
                Return ResourceManager.GetString("CC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XXX() As String
            Get
                Return ResourceManager.GetString("XXX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOGGER() As String
            Get
                Return ResourceManager.GetString("LOGGER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MEMORY() As String
            Get
                Return ResourceManager.GetString("MEMORY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property documentX() As String
            Get
                Return ResourceManager.GetString("documentX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hata1() As String
            Get
                Return ResourceManager.GetString("Hata1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hata2() As String
            Get
                Return ResourceManager.GetString("Hata2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property languages() As String
            Get
                Return ResourceManager.GetString("languages", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property language() As String
            Get
                Return ResourceManager.GetString("language", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selected() As String
            Get
                Return ResourceManager.GetString("selected", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property name() As String
            Get
                Return ResourceManager.GetString("name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ng1() As String
            Get
                Return ResourceManager.GetString("ng1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ng2() As String
            Get
                Return ResourceManager.GetString("ng2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ng4() As String
            Get
                Return ResourceManager.GetString("ng4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ng5() As String
            Get
                Return ResourceManager.GetString("ng5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ng6() As String
            Get
                Return ResourceManager.GetString("ng6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ng7() As String
            Get
                Return ResourceManager.GetString("ng7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ng13() As String
            Get
                Return ResourceManager.GetString("ng13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property txt() As String
            Get
                Return ResourceManager.GetString("txt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property txtBilgi() As String
            Get
                Return ResourceManager.GetString("txtBilgi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoggerTimer() As String
            Get
                Return ResourceManager.GetString("LoggerTimer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sn16() As String
            Get
                Return ResourceManager.GetString("Sn16", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
