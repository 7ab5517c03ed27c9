''' <summary>
''' Checks the start-up state without a license: the main menu created as the application creates
''' it, and the activation form refusing credentials it cannot validate.
''' </summary>
<TestFixture>
Public Class StartTests
    Inherits FormTests

    <Test>
    Public Sub StartOpensMainMenuWithBuilderButtonsDisabledWithoutLicence()
        Dim folder As String = New UserSettings().getProgramFolder()
        ' The test only runs when neither license file is in the program folder.
        Assume.That(File.Exists(folder & "ctc_grx_license.xml") OrElse File.Exists(folder & "ctc_wsv3_license.xml"), [Is].False)

        Dim application As My.MyApplication = My.MyProject.Application
        ' Calls the generated OnCreateMainForm by reflection so the main form is set up as at
        ' launch; it must be the same instance as Forms.MainMenu.
        application.GetType.GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(application, Nothing)
        Dim menu As MainMenu = application.ApplicationContext.MainForm
        menu.Show()

        Assert.That(menu, [Is].SameAs(Forms.MainMenu))
        For Each builderButton As Button In {menu.btn_grx, menu.btn_wsv3, menu.palConverter}
            Assert.That(builderButton.Enabled, [Is].False, builderButton.Name)
            Assert.That(builderButton.BackgroundImage, [Is].Not.Null, builderButton.Name)
        Next
    End Sub

    <Test>
    Public Sub ValidateRefusesCredentialsTheLicenceServerCannotConfirm()
        Dim activation As ProductActivation = Forms.ProductActivation
        activation.Show()
        StringAssert.Contains("Validate", activation.Label4.Text)

        ' An empty pair and a well-formed made-up pair get the same message, and neither enables
        ' Activate or the GRX button.
        For Each credentials As String() In {New String() {"", ""}, New String() {"someone@example.com", "ABCD-EFGH-1234"}}
            activation.email.Text = credentials(0)
            activation.key.Text = credentials(1)

            Dim messages As List(Of String) = Answer(AddressOf activation.validate.PerformClick)

            Assert.That(messages, [Is].EqualTo({"Please enter a valid email and product key."}))
            Assert.That(activation.activate.Enabled, [Is].False)
            Assert.That(Forms.MainMenu.btn_grx.Enabled, [Is].False)
        Next
    End Sub

End Class
