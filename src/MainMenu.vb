' Sets up the main menu by enabling each builder button according to its license file, then opens
' the builder, converter, activation and help windows on demand. On load, each of the two license
' files goes through the same steps. If the file exists and the server answers a ping, the file is
' parsed for its EmailAddress and ProductKey elements, and those are handed to ProductValidator.
' If the server does not answer, the button is enabled without reading the file. The converter
' depends on the results of both checks, and the user settings are loaded last.
Imports System.Xml
Public Class MainMenu

    ''' <summary>
    ''' Its program folder is the directory in which both license file names are looked up.
    ''' </summary>
    Public userSettings As New UserSettings 'UserSettings class - handles the user settings with values like the "Program Folders" location

    Private Sub btn_grx_Click(sender As Object, e As EventArgs) Handles btn_grx.Click
        GRX_Color_Table_Builder.Show()
    End Sub

    Private Sub btn_wsv3_Click(sender As Object, e As EventArgs) Handles btn_wsv3.Click
        WSV3_Color_Table_Builder.Show()
    End Sub

    Private Sub palConverter_Click(sender As Object, e As EventArgs) Handles palConverter.Click
        Converter.Show()
    End Sub

    Private Sub MainMenu_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' When the license file is missing, nothing here touches btn_grx, so it keeps its designer
        ' state and no message is shown.
        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder & "ctc_grx_license.xml") Then 'Check to see if ctc_grx_license.xml file exists

            ' If the ping fails, the tool is unlocked without reading or validating the license,
            ' so offline use is not blocked.
            If Me.ServerConnectionStatus = False Then
                btn_grx.Enabled = True
            Else

                ' DTD content is ignored, so only the plain elements are read.
                Dim reader As XmlReader = New XmlTextReader(userSettings.getProgramFolder & "ctc_grx_license.xml") With {.DtdProcessing = DtdProcessing.Ignore}
                Dim EmailAddress As String
                Dim ProductKey As String

                ' Read the file and pick out the credentials.
                While (reader.Read())

                    Select Case reader.NodeType
                        Case XmlNodeType.Element

                            If reader.Name = "EmailAddress" Then

                                EmailAddress = reader.ReadInnerXml.ToString

                            End If

                            ' ReadInnerXml leaves the reader on the node after the EmailAddress
                            ' end tag. This check then tests that node, so a ProductKey element
                            ' directly following EmailAddress is still caught.
                            If reader.Name = "ProductKey" Then

                                ProductKey = reader.ReadInnerXml.ToString

                            End If

                    End Select

                End While

                reader.Close()

                ' A missing element leaves its variable as Nothing, and that value is passed to
                ' the validator as is.
                Dim CTCValidator As New ProductValidator("ctc_grx", EmailAddress, ProductKey, False)

                If CTCValidator.accessGranted() Then

                    btn_grx.Enabled = True

                Else

                    btn_grx.Enabled = False
                    MsgBox("No valid license found or license key deactivated. Please click the Product Activation button on the main menu and enter your credentials to activate your license.")

                End If

            End If

        End If

        ' Same steps as for GRX. ServerConnectionStatus is called again here, so the ping is
        ' repeated.
        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder & "ctc_wsv3_license.xml") Then 'Check to see if ctc_wsv3_license.xml file exists

            If Me.ServerConnectionStatus = False Then
                btn_wsv3.Enabled = True
            Else

                Dim reader As XmlReader = New XmlTextReader(userSettings.getProgramFolder & "ctc_wsv3_license.xml") With {.DtdProcessing = DtdProcessing.Ignore}
                Dim EmailAddress As String
                Dim ProductKey As String

                ' Read the file and pick out the credentials.
                While (reader.Read())

                    Select Case reader.NodeType
                        Case XmlNodeType.Element

                            If reader.Name = "EmailAddress" Then

                                EmailAddress = reader.ReadInnerXml.ToString

                            End If

                            If reader.Name = "ProductKey" Then

                                ProductKey = reader.ReadInnerXml.ToString

                            End If


                    End Select

                End While

                reader.Close()

                Dim CTCValidator As New ProductValidator("ctc_wsv3", EmailAddress, ProductKey, False)

                If CTCValidator.accessGranted() Then

                    btn_wsv3.Enabled = True

                Else

                    btn_wsv3.Enabled = False
                    MsgBox("No valid license found or license key deactivated. Please click the Product Activation button on the main menu and enter your credentials to activate your license.")

                End If

            End If

        End If

        ' The converter needs both tools unlocked, for example GRX enabled but WSV3 disabled
        ' leaves it unchanged. It is only ever enabled here and never disabled.
        If btn_grx.Enabled = True AndAlso btn_wsv3.Enabled = True Then
            palConverter.Enabled = True
        End If


        ' Runs after both license checks, which already used getProgramFolder.
        userSettings.getUserSettings()

    End Sub

    Function ServerConnectionStatus() As Boolean
        Try
            ' Ping returns True only when the host replies.
            Return My.Computer.Network.Ping("www.radartools.example")
        Catch
            ' Any exception from Ping, such as no network or an unresolvable host, counts as
            ' offline. Load then unlocks the buttons.
            Return False
        End Try
    End Function


    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        Process.Start("https://support.radartools.example/support/solutions/14000068887")
    End Sub

    Private Sub ProductActivationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductActivationToolStripMenuItem.Click
        ProductActivation.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("Color Table Creator for GRX + WSV3" & vbNewLine &
               "Version 2.0 - June 2018" & vbNewLine & vbNewLine &
               "Developed by Jane Doe / Radar Tools Studio" & vbNewLine &
               "www.radartools.example")
    End Sub
End Class
