Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Messages

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DotNetHelp.Messages", GetType(Messages).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ActivateWelcome() As String
            Get
                Return ResourceManager.GetString("ActivateWelcome", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BrokenLink() As String
            Get
                Return ResourceManager.GetString("BrokenLink", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cancel() As String
            Get
                Return ResourceManager.GetString("Cancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CheckAccess() As String
            Get
                Return ResourceManager.GetString("CheckAccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChooseAction() As String
            Get
                Return ResourceManager.GetString("ChooseAction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Documents() As String
            Get
                Return ResourceManager.GetString("Documents", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Down_Finished() As String
            Get
                Return ResourceManager.GetString("Down_Finished", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Down_Updating() As String
            Get
                Return ResourceManager.GetString("Down_Updating", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Down_UpdatingFailed() As String
            Get
                Return ResourceManager.GetString("Down_UpdatingFailed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Down_BadRequest() As String
            Get
                Return ResourceManager.GetString("Down_BadRequest", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorSearchString() As String
            Get
                Return ResourceManager.GetString("ErrorSearchString", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Executing() As String
            Get
                Return ResourceManager.GetString("Executing", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Finish() As String
            Get
                Return ResourceManager.GetString("Finish", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Finished() As String
            Get
                Return ResourceManager.GetString("Finished", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FinishedError() As String
            Get
                Return ResourceManager.GetString("FinishedError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Found() As String
            Get
                Return ResourceManager.GetString("Found", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FullNameRequired() As String
            Get
                Return ResourceManager.GetString("FullNameRequired", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Incorrect() As String
            Get
                Return ResourceManager.GetString("Incorrect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewUser() As String
            Get
                Return ResourceManager.GetString("NewUser", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NoConnect() As String
            Get
                Return ResourceManager.GetString("NoConnect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PWDMail() As String
            Get
                Return ResourceManager.GetString("PWDMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PWDNotFound() As String
            Get
                Return ResourceManager.GetString("PWDNotFound", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PubWizard() As String
            Get
                Return ResourceManager.GetString("PubWizard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Publishing() As String
            Get
                Return ResourceManager.GetString("Publishing", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PublishingAndDownload() As String
            Get
                Return ResourceManager.GetString("PublishingAndDownload", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PwdsNoMatch() As String
            Get
                Return ResourceManager.GetString("PwdsNoMatch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegisteredUser() As String
            Get
                Return ResourceManager.GetString("RegisteredUser", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Status() As String
            Get
                Return ResourceManager.GetString("Status", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TooShortPWD() As String
            Get
                Return ResourceManager.GetString("TooShortPWD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TooShortUserName() As String
            Get
                Return ResourceManager.GetString("TooShortUserName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Updating() As String
            Get
                Return ResourceManager.GetString("Updating", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Wait() As String
            Get
                Return ResourceManager.GetString("Wait", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WelcomeToPub() As String
            Get
                Return ResourceManager.GetString("WelcomeToPub", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _Error() As String
            Get
                Return ResourceManager.GetString("_Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OnlyUsers() As String
            Get
                Return ResourceManager.GetString("OnlyUsers", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegisterNow() As String
            Get
                Return ResourceManager.GetString("RegisterNow", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewDocument() As String
            Get
                Return ResourceManager.GetString("NewDocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DeleteDocument() As String
            Get
                Return ResourceManager.GetString("DeleteDocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DeletePubDocument() As String
            Get
                Return ResourceManager.GetString("DeletePubDocument", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
