Option Strict On
Option Explicit On

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=DALRIVIO;User ID=dalrivio;Password=dalrivio;Encrypt=False;Connection Timeout=30;"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LiveConnectionString() As String
            Get
                Return CType(Me("LiveConnectionString"),String)
            End Get
            Set
                Me("LiveConnectionString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GB"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyCountryCustomsCode() As String
            Get
                Return CType(Me("MyCountryCustomsCode"),String)
            End Get
            Set
                Me("MyCountryCustomsCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyCompanyName() As String
            Get
                Return CType(Me("MyCompanyName"),String)
            End Get
            Set
                Me("MyCompanyName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyCreatedDate() As String
            Get
                Return CType(Me("CompanyCreatedDate"),String)
            End Get
            Set
                Me("CompanyCreatedDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstName() As String
            Get
                Return CType(Me("FirstName"),String)
            End Get
            Set
                Me("FirstName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastName() As String
            Get
                Return CType(Me("LastName"),String)
            End Get
            Set
                Me("LastName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicalContactFirstName() As String
            Get
                Return CType(Me("TechnicalContactFirstName"),String)
            End Get
            Set
                Me("TechnicalContactFirstName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicalContactLastName() As String
            Get
                Return CType(Me("TechnicalContactLastName"),String)
            End Get
            Set
                Me("TechnicalContactLastName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicalContactEmail() As String
            Get
                Return CType(Me("TechnicalContactEmail"),String)
            End Get
            Set
                Me("TechnicalContactEmail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyReferenceNumber() As String
            Get
                Return CType(Me("CompanyReferenceNumber"),String)
            End Get
            Set
                Me("CompanyReferenceNumber") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyLogo() As String
            Get
                Return CType(Me("CompanyLogo"),String)
            End Get
            Set
                Me("CompanyLogo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Developer() As String
            Get
                Return CType(Me("Developer"),String)
            End Get
            Set
                Me("Developer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyEmailAddress() As String
            Get
                Return CType(Me("MyEmailAddress"),String)
            End Get
            Set
                Me("MyEmailAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyPassword() As String
            Get
                Return CType(Me("MyPassword"),String)
            End Get
            Set
                Me("MyPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyUserID() As Integer
            Get
                Return CType(Me("MyUserID"),Integer)
            End Get
            Set
                Me("MyUserID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("164, 214, 81"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TopPanelColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("TopPanelColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("TopPanelColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstDayOfWeek() As Integer
            Get
                Return CType(Me("FirstDayOfWeek"),Integer)
            End Get
            Set
                Me("FirstDayOfWeek") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DevExpress Dark Style"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DevExpressSkinName() As String
            Get
                Return CType(Me("DevExpressSkinName"),String)
            End Get
            Set
                Me("DevExpressSkinName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SIMPLE (Single Item)"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultBookingViewer() As String
            Get
                Return CType(Me("DefaultBookingViewer"),String)
            End Get
            Set
                Me("DefaultBookingViewer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PORTRAIT"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultPrintingOrientation() As String
            Get
                Return CType(Me("DefaultPrintingOrientation"),String)
            End Get
            Set
                Me("DefaultPrintingOrientation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("14"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TripRangeDays() As Integer
            Get
                Return CType(Me("TripRangeDays"),Integer)
            End Get
            Set
                Me("TripRangeDays") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyCountryCurrencyKey() As Integer
            Get
                Return CType(Me("MyCountryCurrencyKey"),Integer)
            End Get
            Set
                Me("MyCountryCurrencyKey") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyCompanyNameKey() As Integer
            Get
                Return CType(Me("MyCompanyNameKey"),Integer)
            End Get
            Set
                Me("MyCompanyNameKey") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DefaultEndpointsProtocol=http;AccountName=dalrivio;AccountKey=ZGFscml2aW8tc3RhbmQtaW4ta2V5;FileEndpoint=http://127.0.0.1:10004/dalrivio;"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AzureStorageAccount() As String
            Get
                Return CType(Me("AzureStorageAccount"),String)
            End Get
            Set
                Me("AzureStorageAccount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("documents"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AzureShareName() As String
            Get
                Return CType(Me("AzureShareName"),String)
            End Get
            Set
                Me("AzureShareName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Documents"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AzureDocumentDirectory() As String
            Get
                Return CType(Me("AzureDocumentDirectory"),String)
            End Get
            Set
                Me("AzureDocumentDirectory") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://api.licensing.example/tms-authenticate-license"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LicenseServerUrl() As String
            Get
                Return CType(Me("LicenseServerUrl"),String)
            End Get
            Set
                Me("LicenseServerUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://geocoder.ls.hereapi.com/6.2/geocode.json"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HereGeocoderUrl() As String
            Get
                Return CType(Me("HereGeocoderUrl"),String)
            End Get
            Set
                Me("HereGeocoderUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://router.hereapi.com/v8/routes"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HereRouterUrl() As String
            Get
                Return CType(Me("HereRouterUrl"),String)
            End Get
            Set
                Me("HereRouterUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://driver-vehicle-licensing.api.gov.uk/vehicle-enquiry/v1/vehicles"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VehicleEnquiryUrl() As String
            Get
                Return CType(Me("VehicleEnquiryUrl"),String)
            End Get
            Set
                Me("VehicleEnquiryUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://beta.check-mot.service.gov.uk/trade/vehicles/mot-tests"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MotTestsUrl() As String
            Get
                Return CType(Me("MotTestsUrl"),String)
            End Get
            Set
                Me("MotTestsUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://beta.check-mot.service.gov.uk/trade/vehicles/annual-tests"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AnnualTestsUrl() As String
            Get
                Return CType(Me("AnnualTestsUrl"),String)
            End Get
            Set
                Me("AnnualTestsUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("smtp.office365.com"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SmtpHost() As String
            Get
                Return CType(Me("SmtpHost"),String)
            End Get
            Set
                Me("SmtpHost") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://tms.vendor.example/request-password-reset"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PasswordResetUrl() As String
            Get
                Return CType(Me("PasswordResetUrl"),String)
            End Get
            Set
                Me("PasswordResetUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://updates.example/announcements"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AnnouncementsUrl() As String
            Get
                Return CType(Me("AnnouncementsUrl"),String)
            End Get
            Set
                Me("AnnouncementsUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<FTP_PASSWORD>"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FtpPassword() As String
            Get
                Return CType(Me("FtpPassword"),String)
            End Get
            Set
                Me("FtpPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<SFTP_KEY_PASSPHRASE>"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SftpKeyPassphrase() As String
            Get
                Return CType(Me("SftpKeyPassphrase"),String)
            End Get
            Set
                Me("SftpKeyPassphrase") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.BELTARA.My.MySettings
            Get
                Return Global.BELTARA.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
