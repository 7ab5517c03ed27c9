''' <summary>
''' Checks an entered email and key against the ctc_grx and ctc_wsv3 licenses, then stores them and
''' unlocks MainMenu buttons. Validate first deletes both stored license files and disables the
''' three MainMenu controls, then builds one ProductValidator per product; if either grants access,
''' it enables Activate and shows the customer name. Activate reads the two validator fields, so it
''' depends on Validate having run first. It writes a license file and enables the button for each
''' granted product, and it enables the palette converter only when both are granted.
''' </summary>
Public Class ProductActivation

    Private grx_license As ProductValidator
    Private wsv3_license As ProductValidator


    Public userSettings As New UserSettings


    Private Sub ProductActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
    End Sub

    Private Sub validate_Click(sender As Object, e As EventArgs) Handles validate.Click
        ' Stored licenses are removed before the check, so a failed check leaves neither product
        ' licensed on disk.
        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder() & "ctc_grx_license.xml") Then
            My.Computer.FileSystem.DeleteFile(userSettings.getProgramFolder() & "ctc_grx_license.xml")
        End If

        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder() & "ctc_wsv3_license.xml") Then
            My.Computer.FileSystem.DeleteFile(userSettings.getProgramFolder() & "ctc_wsv3_license.xml")
        End If


        MainMenu.btn_grx.Enabled = False
        MainMenu.btn_wsv3.Enabled = False
        MainMenu.palConverter.Enabled = False

        grx_license = new ProductValidator("ctc_grx", email.text, key.text, False)
        wsv3_license = new ProductValidator("ctc_wsv3", email.text, key.text, false)

        ' The same email and key are tried against both products, and either one is enough to
        ' enable activation.
        if(grx_license.accessGranted() = True Or wsv3_license.accessGranted() = True) Then
            activate.enabled = True
            validate.enabled = False

            if grx_license.accessGranted() = True then
                customerName.text = grx_license.getName()

            End if

            ' When both products grant access, this wsv3 name overwrites the grx name set just
            ' above.
            if wsv3_license.accessGranted() = True then
                customerName.text = wsv3_license.getName()

            End if
        else
            MsgBox("Please enter a valid email and product key.")
            customerName.text = ""
        End If


    End Sub

    Private Sub activate_Click(sender As Object, e As EventArgs) Handles activate.Click
        if grx_license.accessGranted() = True then
            grx_license.writeLicense()
        End If

        if wsv3_license.accessGranted() = True then
            wsv3_license.writeLicense()
        End If

        if grx_license.accessGranted() = True then
            MainMenu.btn_grx.Enabled = True
        End If

        if wsv3_license.accessGranted() = True then
            MainMenu.btn_wsv3.Enabled = True
        End If

        if (grx_license.accessGranted() = True) AndAlso (wsv3_license.accessGranted() = True) Then
            MainMenu.palConverter.Enabled = True
        End If
        
        msgbox("Software license activated. Thank you for your purchase " & customerName.Text & "!")
        me.close
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("http://www.palette-store.example/store")
    End Sub
End Class
