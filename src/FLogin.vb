Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports System.Threading
Imports System.Deployment.Application
Imports System.IO
Imports System.Security.Authentication
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Linq
Imports System.Linq
Imports System.Security.Cryptography.X509Certificates

Public Class FLogin

    Private Sub FLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set the Favicon Icon in "Programs and Features"

        BtnLogin.Enabled = False
        SetAddRemoveProgramsIcon()
        If My.Settings.MyEmailAddress <> "" Then
            ' Populate Email and Password from Settings
            TxtUserEmail.Text = My.Settings.MyEmailAddress
            TxtUserPassword.Text = My.Settings.MyPassword
            ' Set the Remember me flag
            CeRememberMe.Checked = True
        Else
            TxtUserEmail.Text = ""
            TxtUserPassword.Text = ""
            CeRememberMe.Checked = False
        End If

        ' Check for a new version
        CheckForUpdate()

        ' Enable the Login button
        BtnLogin.Enabled = True


    End Sub

    Private updaterModulePath As String
    Private Sub CheckForUpdate()
        ' Set the path to the updater module
        updaterModulePath = System.IO.Path.Combine(Application.StartupPath, "updater.exe")
        ' Start the silent thread
        Dim updaterThread As New Thread(AddressOf StartSilent)
        updaterThread.Start()
    End Sub

    Private Sub StartSilent()
        Try
            ' Start the updater process with the 'silent' flag
            Dim updaterProcess As Process
            updaterProcess = Process.Start(updaterModulePath, "/silent")

            ' Release the process handle after the silent process is started
            updaterProcess.Close()
        Catch ex As Exception
            ' Ignore any exceptions that occur
        End Try
    End Sub

    ' Set the Icon for DALRIVIO TMS in "Programs and Features"
    Public Function SetAddRemoveProgramsIcon() As Boolean
        ' The Icon file (.ico) can reside in a "Content" or "Resources" folder. (The Solution Explorer folder and Property name are usually the same.)
        ' For example, an Icon file located here in VB: "...BELTARA/My_Project/Resources/dalrivio_icon.ico" potentially reflects in the published location as a "Content" folder with ".../Content/dalrivio_icon.ico".

        ' These are examples of likely Icon values in the Solution Explorer and resulting potential path in the published location.
        ' PROJECT LOCATION: ...BELTARA/My_Project/Resources/Icon.ico OR ...BELTARA/Resources/Icon.ico
        ' PUBLISHED LOCATION: ...BELTARA/Resources/Icon.ico
        ' PROJECT LOCATION: ...BELTARA/Resources/Icon.ico OR ...BELTARA/Content/Icon.ico
        ' PUBLISHED LOCATION: ...BELTARA/Content/Icon.ico
        Dim sIconFileName As String = "dalrivio_text.ico" ' Confirm the "Build Action" property of this Icon = "Content" (Solution Explorer -> Select File -> Press F4): BELTARA -> My Project -> Resources -> [this icon file] -> "Build Action = Content"
        Dim sAppEntryNameInProgramsAndFeatures As String = "DALRIVIO TMS" ' Confirm the "Product Name" value of "Assembly Information". (Solution Explorer -> Properties -> Application tab -> View assembly information -> Product Name)
        Try
            ' Confirm the Icon existence (Should be in your "Content" folder)
            Dim sCurrentAppIconPath As String = Path.Combine(Application.StartupPath, sIconFileName)

            ' Confirm the program is "ApplicationDeployment" activated and can run in Publish mode with "IsFirstRun" True (which is when "setup.exe" runs).
            If Not System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then ' Program was not launched from External Setup (From My Project -> Publish -> BELTARA_Setup, 1.0.0.0/setup.exe)
                Return False
            Else ' Program launched from External Setup (BELTARA_Setup, 1.0.0.0/setup.exe)
                If Not System.Deployment.Application.ApplicationDeployment.CurrentDeployment.IsFirstRun Then ' Will run when the program runs directly, prompting a ".lnk" shortcut or "Start" > "All Programs" > "DALRIVIO Software" > "DALRIVIO TMS". Not action needed.
                    Return False
                End If

                If Not File.Exists(sCurrentAppIconPath) Then ' Will run when the Icon file is not packaged with the installation. Not action needed.
                    Return False
                End If
            End If

            ' Assign the Icon
            Using rkUninstall As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall")

            Dim appKey As RegistryKey
            Dim displayName As Object
            Dim names As String() = rkUninstall.GetSubKeyNames()
            For Each s As String In names

                appKey = rkUninstall.OpenSubKey(s, True)
                Using appKey
                    displayName = appKey.GetValue("DisplayName")

                    If displayName IsNot Nothing AndAlso displayName.ToString() = sAppEntryNameInProgramsAndFeatures Then
                        appKey.SetValue("DisplayIcon", sCurrentAppIconPath)
                        Return True
                    End If
                End Using

            Next
            End Using

        Catch ex As Exception
            Return False
        End Try

        Return False
    End Function

    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        Login()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Dim Retries As Integer = 0
    Private Sub TxtUserPassword_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtUserPassword.KeyUp
        'Do not force the user to press the login button, just let them hit return to login.
        If e.KeyCode = Keys.Enter Then
            Login()
        End If
    End Sub

    Private Sub LoginPrevious()

        Dim EmailAddress = TxtUserEmail.Text
        Dim Password = TxtUserPassword.Text

        Dim dt As DataTable

        ' Check the User Email Address in the Database
        dt = New DataTable
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("Value", GetType(Object))
        dt.Rows.Add("@Email", EmailAddress)

        Dim da As New clsDALRIVIOData
        dt = da.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_List", dt)

        If dt.Rows.Count <> 1 Then
            ' User does not Exist
            XtraMessageBox.Show("Cannot Find an Account for this Email! - Please Retry")
            Retries += 1
            If Retries > 3 Then
                Application.Exit()
            Else
                Exit Sub
            End If
            Exit Sub
        End If

        ' Test the Password against the Email address held in the Database
        If dt.Rows(0)("Password") <> Password Then
            ' Password Is Not Correct
            XtraMessageBox.Show("Username or Password is Incorrect - Please Contact your administrator")
            Retries += 1
            If Retries > 3 Then
                Application.Exit()
            Else
                Exit Sub
            End If
        End If

        ' Save the User Email and Password in Settings
        If CeRememberMe.Checked Then
            My.Settings.MyEmailAddress = EmailAddress
            My.Settings.MyPassword = Password
        Else
            My.Settings.MyEmailAddress = ""
            My.Settings.MyPassword = ""
        End If

        ' Show the Parent Screen
        Dim FP As New FParent
        FP.Show()

        ' Close this form
        Me.Close()
    End Sub

    Private Sub Login()
        Dim MyUtilities As New ClsDALRIVIOUtilities

        Dim MyEmailAddress = TxtUserEmail.Text
        Dim MyPassword = TxtUserPassword.Text

        'Check for empty email and password fields.
        If MyEmailAddress = "" Or MyPassword = "" Then
            XtraMessageBox.Show("Please enter a valid Email Address and Password")
            Exit Sub
        End If

        ' Call the API with the User Email Address and return the Company Name and Company Logo
        ' API Call to the Authentication Server
        Dim paralist As New Dictionary(Of String, String) From {
          {"EmailAddress", MyEmailAddress},
          {"Version", My.Application.Info.Version.ToString}
        }

        Try
            ' Change the cursor to a wait cursor
            Cursor.Current = Cursors.WaitCursor

            ' Call the API with the User Email Address and Version
            Dim result As String = MyUtilities.SendAPIRequest("AuthenticateTMSLicense", paralist, "POST")
            ' Convert the Result to XML
            Dim xmlDoc As XDocument = XDocument.Parse(result)
            ' Get the root element
            Dim root As XElement = xmlDoc.Root
            ' Specify the namespace
            Dim ns As XNamespace = root.Name.Namespace
            ' Get the value of the State element
            Dim state As Integer = CInt(root.Element(ns + "State").Value)
            ' Get the value of the Message element
            Dim message As String = root.Element(ns + "Message").Value
            ' Check the state value
            If state = 0 Then
                ' Authentication failed
                MessageBox.Show(message)
                Retries += 1
                If Retries > 3 Then
                    Application.Exit()
                Else
                    Exit Sub
                End If
            ElseIf state = 1 Then

                ' Get the elements from the XML file
                Dim license As String = root.Element(ns + "License").Value
                Dim CompanyName As String = root.Element(ns + "CompanyName").Value
                Dim CompanyCreatedDate As String = root.Element(ns + "CompanyCreatedDate").Value
                Dim FirstName As String = root.Element(ns + "LicenseeFirstName").Value
                Dim LastName As String = root.Element(ns + "LicenseeLastName").Value

                Dim DBType As String = root.Element(ns + "DBType").Value
                Dim DBAddress As String = root.Element(ns + "DBAddress").Value
                Dim DBPort As String = root.Element(ns + "DBPort").Value
                Dim DBDatabase As String = root.Element(ns + "DBDatabase").Value
                Dim DBUsername As String = root.Element(ns + "DBUsername").Value
                Dim DBPassword As String = root.Element(ns + "DBPassword").Value
                Dim DBLocation As String = root.Element(ns + "DBLocation").Value

                Dim TechnicalContactFirstName As String = root.Element(ns + "TechnicalContactFirstName").Value
                Dim TechnicalContactLastName As String = root.Element(ns + "TechnicalContactLastName").Value
                Dim TechnicalContactEmail As String = root.Element(ns + "TechnicalContactEmail").Value

                Dim CompanyReferenceNumber As String = root.Element(ns + "CompanyReferenceNumber").Value
                Dim CompanyLogo As String = root.Element(ns + "CompanyLogo").Value
                Dim DeveloperName As String = root.Element(ns + "Developer").Value


                ' Set the My.Settings SQL credentials for the SQL connection
                My.Settings.LiveConnectionString = "Data Source=" & DBAddress & ";" &
                                                 "Initial Catalog=" & DBDatabase & ";" &
                                                 "Persist Security Info=False;" &
                                                 "User ID=" & DBUsername & ";" &
                                                 "Password=" & DBPassword & ";" &
                                                 "MultipleActiveResultSets=False;" &
                                                 "Encrypt=True;" &
                                                 "TrustServerCertificate=False;" &
                                                 "Connection Timeout=30;"


                If license = "SUPPORT-LICENSE-KEY" Then
                    MyEmailAddress = "support@vendor.example"
                End If

                Dim MyUserID As Integer = 1
                Dim dt As DataTable
                Dim cd As clsDALRIVIOData
                ' Skip looking up user credentials if using the trial license
                If license <> "TRIAL-LICENSE-KEY" Then
                    ' Check the User Email Address in the Database
                    dt = New DataTable
                    dt.Columns.Add("Name", GetType(String))
                    dt.Columns.Add("Value", GetType(Object))
                    dt.Rows.Add("@Email", MyEmailAddress)

                    cd = New clsDALRIVIOData
                    dt = cd.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_List", dt)

                    If dt.Rows.Count = 0 Then
                        ' User does not Exist
                        Cursor.Current = Cursors.Default
                        MessageBox.Show("Cannot Find an Account for this Email! - Please Retry")
                        Retries += 1
                        If Retries > 3 Then
                            MyUtilities.TerminateApp()
                            Application.Exit()
                        End If
                        Exit Sub
                    End If

                    MyUserID = dt.Rows(0)("UserKey")

                    ' Test the Password against the Email address held in the Database
                    If dt.Rows(0)("Password") <> MyPassword Then
                        ' Password Is Not Correct
                        MessageBox.Show("Username or Password is Incorrect - Please Contact your administrator " & TechnicalContactFirstName & " " & TechnicalContactLastName)
                        Retries += 1
                        If Retries > 3 Then
                            MyUtilities.TerminateApp()
                            Application.Exit()
                            Exit Sub
                        Else
                            Exit Sub
                        End If
                    End If
                End If

                My.Settings.MyUserID = MyUserID

                ' Save the Company Name in Settings
                My.Settings.MyCompanyName = CompanyName

                ' Save the Company Created Date in Settings
                My.Settings.CompanyCreatedDate = CompanyCreatedDate

                ' Save the Logged in User First name and last name to settings
                My.Settings.FirstName = FirstName
                My.Settings.LastName = LastName

                ' Save the Tech User First Name and Last name to Settings
                My.Settings.TechnicalContactFirstName = TechnicalContactFirstName
                My.Settings.TechnicalContactLastName = TechnicalContactLastName

                ' Save the Tech User Email to Settings
                My.Settings.TechnicalContactEmail = TechnicalContactEmail

                ' Save the Company Reference Number to Settings
                My.Settings.CompanyReferenceNumber = CompanyReferenceNumber

                ' Save the Developer Name to Settings
                My.Settings.Developer = DeveloperName

                ' Save the User Email in Settings
                My.Settings.MyEmailAddress = MyEmailAddress

                If Not String.IsNullOrEmpty(CompanyLogo) Then
                    My.Settings.CompanyLogo = CompanyLogo
                End If

                ' Save the User Password in Settings if that option has been choosen
                If CeRememberMe.Checked Then
                    My.Settings.MyPassword = MyPassword
                Else
                    My.Settings.MyPassword = ""
                End If

                ' Show the Parent Screen
                Dim FP As New FParent
                FP.PbCompanyLogo.Image = MyUtilities.GetCompanyImage()
                FP.Show()

                ' Close this form
                Me.Close()
            End If

            ' Reset the cursor to default after login
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            ' Reset the cursor to default after a failure
            Cursor.Current = Cursors.Default
            XtraMessageBox.Show("Failed to connect to the authentication server, please try again in a couple of munites")
        End Try
    End Sub

    Private Sub HyperlinkLabelControl1_Click(sender As Object, e As EventArgs) Handles HyperlinkLabelControl1.Click
        System.Diagnostics.Process.Start(My.Settings.PasswordResetUrl)
    End Sub
End Class
