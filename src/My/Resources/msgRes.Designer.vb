Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class msgRes

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ZLC.msgRes", GetType(msgRes).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property baud() As String
            Get
                Return ResourceManager.GetString("baud", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property communication() As String
            Get
                Return ResourceManager.GetString("communication", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property connChg() As String
            Get
                Return ResourceManager.GetString("connChg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property inchSp() As String
            Get
                Return ResourceManager.GetString("inchSp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property minSpd() As String
            Get
                Return ResourceManager.GetString("minSpd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property moveSp() As String
            Get
                Return ResourceManager.GetString("moveSp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgBaudRateChk() As String
            Get
                Return ResourceManager.GetString("msgBaudRateChk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgBaudRateChkErr() As String
            Get
                Return ResourceManager.GetString("msgBaudRateChkErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgBaudRateChkSub() As String
            Get
                Return ResourceManager.GetString("msgBaudRateChkSub", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgBaudRateConnected() As String
            Get
                Return ResourceManager.GetString("msgBaudRateConnected", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgBaudRateSelected() As String
            Get
                Return ResourceManager.GetString("msgBaudRateSelected", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgBaudRateSet() As String
            Get
                Return ResourceManager.GetString("msgBaudRateSet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgCOMInitErr() As String
            Get
                Return ResourceManager.GetString("msgCOMInitErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgDemoIntervalEmptyErr() As String
            Get
                Return ResourceManager.GetString("msgDemoIntervalEmptyErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgDemoPEEmptyErr() As String
            Get
                Return ResourceManager.GetString("msgDemoPEEmptyErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgDemoPNumErr() As String
            Get
                Return ResourceManager.GetString("msgDemoPNumErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgDemoPSEmptyErr() As String
            Get
                Return ResourceManager.GetString("msgDemoPSEmptyErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgInchSpErr() As String
            Get
                Return ResourceManager.GetString("msgInchSpErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgInitErr() As String
            Get
                Return ResourceManager.GetString("msgInitErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgMinSpdErr() As String
            Get
                Return ResourceManager.GetString("msgMinSpdErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgMoveErr() As String
            Get
                Return ResourceManager.GetString("msgMoveErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgMoveSpErr() As String
            Get
                Return ResourceManager.GetString("msgMoveSpErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgNonInitFile() As String
            Get
                Return ResourceManager.GetString("msgNonInitFile", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgReadInitFileErr() As String
            Get
                Return ResourceManager.GetString("msgReadInitFileErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgSaveInitFileErr() As String
            Get
                Return ResourceManager.GetString("msgSaveInitFileErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgSysInit() As String
            Get
                Return ResourceManager.GetString("msgSysInit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgVBTimeoutErr() As String
            Get
                Return ResourceManager.GetString("msgVBTimeoutErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property notSet() As String
            Get
                Return ResourceManager.GetString("notSet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property settings() As String
            Get
                Return ResourceManager.GetString("settings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sysInit() As String
            Get
                Return ResourceManager.GetString("sysInit", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
