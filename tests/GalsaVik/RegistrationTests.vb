Imports Xunit
Imports GalsaVik

Namespace GalsaVikTests

    ''' <summary>
    ''' frmRegister against the registration stand-in (stubs/RegistrationService), which listens on
    ''' the port of the GalsaVik_pelderixprojections_wsHydraReg setting.
    ''' </summary>
    Public Class RegistrationTests

        ' modMain is a Friend module: its globals are reached by name.
        Private Shared ReadOnly modMain As Type = GetType(frmRegister).Assembly.GetType("GalsaVik.modMain")

        ''' <summary>
        ''' Each call gives the form a settings store in a new temporary XML file and clears the
        ''' registered flag, so no test sees another test's settings or registration. The ampersand
        ''' in the company name checks that it reaches the service intact inside the XML.
        ''' </summary>
        Private Shared Function FilledForm() As frmRegister
            ' modMain's fields are shared, so reflection reads and writes them with Nothing as the
            ' target.
            modMain.GetField("gSysdata").SetValue(Nothing, New ImsdDatabase.clsSysdata(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")))
            modMain.GetField("bflag_Register").SetValue(Nothing, False)
            Dim f As New frmRegister
            f.Controls("tbCompany").Text = "Acme & Sons"
            f.Controls("tbFirstName").Text = "Ada"
            f.Controls("tbLastName").Text = "Lovelace"
            f.Controls("tbEmail").Text = "ada@example.org"
            f.Controls("tbPassword").Text = "secret"
            f.Controls("tbCity").Text = "London"
            Return f
        End Function

        ''' <summary>
        ''' Reads the global flag that a successful SendRegistration sets to True.
        ''' </summary>
        Private Shared Function Registered() As Boolean
            Return CBool(modMain.GetField("bflag_Register").GetValue(Nothing))
        End Function

        <Fact>
        Public Sub ARegistrationReachesTheServiceWithTheEnteredFields()
            ' The script is found by climbing three directories up from the test assembly's base
            ' directory.
            Dim script As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "stubs", "RegistrationService", "registration_service.py")
            ' UseShellExecute must be False for standard output to be redirected.
            Dim service As Process = Process.Start(New ProcessStartInfo("python3", """" & script & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Try
                ' The first line of output is read and dropped, so the form does not send until
                ' the service has printed it.
                service.StandardOutput.ReadLine()
                Dim bRegistered As Boolean
                ' SendRegistration returns the text shown to the user and reports success through
                ' the ByRef flag.
                Dim answer As String = FilledForm().SendRegistration(bRegistered)

                ' The answer is passed as the failure message, so a refused registration shows the
                ' service's reply.
                Assert.True(bRegistered, answer)
                Assert.Equal("Your registration has been received.", answer)
                Assert.True(Registered())
                ' The next line the service prints is the name of the call followed by the XML it
                ' received; the prefix is cut off by its length before parsing.
                Dim sent As XElement = XElement.Parse(service.StandardOutput.ReadLine().Substring("SaveRegistrationInfo ".Length))
                Assert.Equal("Acme & Sons", sent.<Comp>.Value)
                Assert.Equal("Lovelace", sent.<lname>.Value)
                Assert.Equal("ada@example.org", sent.<usr>.Value)
                Assert.Equal("London", sent.<city>.Value)
            Finally
                ' The process is killed in Finally, so it does not outlive a failed assertion and
                ' keep holding its port.
                service.Kill()
            End Try
        End Sub

        <Fact>
        Public Sub AnEmptyRequiredFieldIsRefusedBeforeSending()
            Dim f As frmRegister = FilledForm()
            ' A field holding only a space counts as empty, so the check on required fields trims
            ' the text.
            f.Controls("tbEmail").Text = " "
            Dim bRegistered As Boolean
            ' No service listens: a send would have answered that it could not be sent.
            Assert.Equal("Please fill in the fields marked *.", f.SendRegistration(bRegistered))
            Assert.False(bRegistered)
        End Sub

        <Fact>
        Public Sub WithNoServiceListeningTheUserGetsAMessage()
            Dim bRegistered As Boolean
            ' No service process is started here, so the send itself fails; both the ByRef flag
            ' and the global flag stay False.
            Assert.StartsWith("The registration could not be sent:", FilledForm().SendRegistration(bRegistered))
            Assert.False(bRegistered)
            Assert.False(Registered())
        End Sub

    End Class

End Namespace
