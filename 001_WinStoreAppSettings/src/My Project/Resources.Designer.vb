Option Strict On
Option Explicit On

Namespace My.Resources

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                    resourceMan = temp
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

        Friend ReadOnly Property VietNamStoreName() As String
            Get
                Return ResourceManager.GetString("VietNamStoreName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WindowsStoreCurrentGeoLocationRegion() As String
            Get
                Return ResourceManager.GetString("WindowsStoreCurrentGeoLocationRegion", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConvertToCurrentLocationStore1() As String
            Get
                Return ResourceManager.GetString("ConvertToCurrentLocationStore1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConvertToCurrentLocationStore2() As String
            Get
                Return ResourceManager.GetString("ConvertToCurrentLocationStore2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CheckExistURLFile() As String
            Get
                Return ResourceManager.GetString("CheckExistURLFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreateShortCutDesktopSuccesfully() As String
            Get
                Return ResourceManager.GetString("CreateShortCutDesktopSuccesfully", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WindowsStoreCommandName() As String
            Get
                Return ResourceManager.GetString("WindowsStoreCommandName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WindowsStoreCommandParams() As String
            Get
                Return ResourceManager.GetString("WindowsStoreCommandParams", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChangeToUSLocationSuccessfully() As String
            Get
                Return ResourceManager.GetString("ChangeToUSLocationSuccessfully", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChangeToLocationStoreSuccessfully1() As String
            Get
                Return ResourceManager.GetString("ChangeToLocationStoreSuccessfully1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChangeToLocationStoreSuccessfully2() As String
            Get
                Return ResourceManager.GetString("ChangeToLocationStoreSuccessfully2", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
