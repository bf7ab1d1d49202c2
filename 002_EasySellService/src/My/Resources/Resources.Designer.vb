Option Strict On
Option Explicit On

Namespace My.Resources

    'Строго типизированный класс ресурсов: шаги обновления схемы базы данных (SQLv1..SQLv29).
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EasySellService.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property SQLv1() As String
            Get
                Return ResourceManager.GetString("SQLv1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv2() As String
            Get
                Return ResourceManager.GetString("SQLv2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv3() As String
            Get
                Return ResourceManager.GetString("SQLv3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv4() As String
            Get
                Return ResourceManager.GetString("SQLv4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv5() As String
            Get
                Return ResourceManager.GetString("SQLv5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv6() As String
            Get
                Return ResourceManager.GetString("SQLv6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv7() As String
            Get
                Return ResourceManager.GetString("SQLv7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv8() As String
            Get
                Return ResourceManager.GetString("SQLv8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv9() As String
            Get
                Return ResourceManager.GetString("SQLv9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv10() As String
            Get
                Return ResourceManager.GetString("SQLv10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv11() As String
            Get
                Return ResourceManager.GetString("SQLv11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv12() As String
            Get
                Return ResourceManager.GetString("SQLv12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv13() As String
            Get
                Return ResourceManager.GetString("SQLv13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv14() As String
            Get
                Return ResourceManager.GetString("SQLv14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv15() As String
            Get
                Return ResourceManager.GetString("SQLv15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv16() As String
            Get
                Return ResourceManager.GetString("SQLv16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv17() As String
            Get
                Return ResourceManager.GetString("SQLv17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv18() As String
            Get
                Return ResourceManager.GetString("SQLv18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv19() As String
            Get
                Return ResourceManager.GetString("SQLv19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv20() As String
            Get
                Return ResourceManager.GetString("SQLv20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv21() As String
            Get
                Return ResourceManager.GetString("SQLv21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv22() As String
            Get
                Return ResourceManager.GetString("SQLv22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv23() As String
            Get
                Return ResourceManager.GetString("SQLv23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv24() As String
            Get
                Return ResourceManager.GetString("SQLv24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv25() As String
            Get
                Return ResourceManager.GetString("SQLv25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv26() As String
            Get
                Return ResourceManager.GetString("SQLv26", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv27() As String
            Get
                Return ResourceManager.GetString("SQLv27", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv28() As String
            Get
                Return ResourceManager.GetString("SQLv28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLv29() As String
            Get
                Return ResourceManager.GetString("SQLv29", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
