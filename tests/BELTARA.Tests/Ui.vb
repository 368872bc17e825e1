' How the UI tests drive the program's forms: the session that a successful login sets (the licence
' stand-in always refuses, so tests begin behind the login), and the modal dialogs and message boxes
' that open while a test runs, answered from a timer.
Public Module Ui

    ''' <summary>Sets what FLogin.Login sets after a successful login, for the given user, and points the
    ''' program at the SQL Server stand-in and the other stand-ins.</summary>
    Public Sub SignIn(Optional email As String = "test.admin@tests.example")
        TestDatabase.Prepare()
        UseStandIns()
        With Global.BELTARA.My.Settings
            .MyUserID = TestDatabase.UserKey(email)
            .MyEmailAddress = email
            .MyCompanyName = "NORTHWIND HAULAGE LIMITED"
            .CompanyCreatedDate = "01/01/2020"
            .FirstName = "Test"
            .LastName = "User"
            .TechnicalContactFirstName = "Tech"
            .TechnicalContactLastName = "Contact"
            .TechnicalContactEmail = "tech@tests.example"
            .CompanyReferenceNumber = "T1"
            .Developer = "Tests"
            .CompanyLogo = Convert.ToBase64String(IO.File.ReadAllBytes(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "logo.png")))
        End With
    End Sub

    ''' <summary>Runs action while a timer answers each modal form that opens, in order: a DialogResult
    ''' answers a message box (or closes a dialog) with that result; an Action(Of Form) gets the dialog
    ''' to fill in and close itself. A modal form beyond the answers given is closed with Cancel.
    ''' Returns the texts of the message boxes seen ("caption: message").</summary>
    Public Function Answering(action As Action, ParamArray answers() As Object) As List(Of String)
        Dim seen As New List(Of String)
        ' Dialogs already open belong to an outer Answering (whose timer does not tick while its answer runs).
        Dim handled As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal))
        Dim nextAnswer = 0
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If Not form.Modal OrElse Not form.Visible OrElse handled.Contains(form) Then Continue For
                        handled.Add(form)
                        Dim message = MessageText(form)
                        If message IsNot Nothing Then seen.Add(form.Text & ": " & message)
                        Dim answer = If(nextAnswer < answers.Length, answers(nextAnswer), DialogResult.Cancel)
                        nextAnswer += 1
                        If TypeOf answer Is DialogResult Then
                            form.DialogResult = CType(answer, DialogResult)
                            form.Close()
                        Else
                            CType(answer, Action(Of Form))(form)
                        End If
                        Exit For
                    Next
                End Sub
            timer.Start()
            action()
            timer.Stop()
        End Using
        Return seen
    End Function

    ''' <summary>The message of mono's message box form, or Nothing for any other form.</summary>
    Public Function MessageText(form As Form) As String
        Dim field = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(field Is Nothing, Nothing, TryCast(field.GetValue(form), String))
    End Function

    ''' <summary>Lets the message loop run for a while, so that forms show and timers fire.</summary>
    Public Sub Pump(Optional milliseconds As Integer = 300)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

End Module
