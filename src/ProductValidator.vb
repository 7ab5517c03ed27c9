' Fetches one product's license record for a given key from a remote XML file, keeps its fields,
' and decides whether the entered email and key match it. The constructor normalizes the input and
' runs the lookup at once, so accessGranted and the getters are ready as soon as New returns.
' writeLicense saves the fetched fields as a local XML file under the user's Documents folder.
Imports System.IO
Imports System.Xml

Public Class ProductValidator

    Private MyDocuments As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    Private ProgramFolder As String = Path.Combine(MyDocuments, "Palette Workshop\Color Table Creator\")
    Private ProgramServer As String

    Private enteredUser As String = "NULL_EU"
    Private enteredKey As String = "NULL_EK"

    Private database As String
    Private table As String


    'User Variables
    Private id As Integer
    Private name As String
    Private emailAddress As String
    Private accountType As String
    Private productKey As String


    Public Sub New(program As String, username As String, key As String, encryptionStatus As Boolean)
        Table = program

        ' The email is lowercased and the key uppercased, and spaces are removed from both, so an
        ' entered key "ab 12" becomes "AB12".
        EnteredUser = username.ToLower.Replace(" ", "")
        EnteredKey = key.ToUpper.Replace(" ", "")

        ProgramServer = "https://license.example/data/license_data/" & Table & "/"

        validateLicense()
    End Sub

    Private Function validateLicense()
        Try
            ' The escaped key names the file to read, so key AB12 for program ctc_grx reads
            ' AB12.xml from the ctc_grx folder on the server.
            Dim connection As New XmlTextReader(ProgramServer & Uri.EscapeDataString(EnteredKey) & ".xml")
            connection.DtdProcessing = DtdProcessing.Ignore

            ' Every element with a matching name is copied, so a repeated element overwrites the
            ' earlier value.
            While (connection.Read())
                Select Case connection.NodeType
                    Case XmlNodeType.Element
                        If connection.Name = "OrderID" Then
                            ' The text is converted to Integer on assignment, so a non-numeric
                            ' OrderID throws into the Catch and the fields after it stay unset.
                            id = connection.ReadInnerXml.ToString
                        End If

                        If connection.Name = "Name" Then
                            name = connection.ReadInnerXml.ToString
                        End If

                        If connection.Name = "EmailAddress" Then
                            emailAddress = connection.ReadInnerXml.ToString
                        End If

                        If connection.Name = "AccountType" Then
                            accountType = connection.ReadInnerXml.ToString
                        End If

                        If connection.Name = "ProductKey" Then
                            productKey = connection.ReadInnerXml.ToString
                        End If
                End Select
            End While

            connection.Close()
        Catch ex As Exception

        End Try
    End Function

    Public Function writeLicense()
        If (Directory.Exists(ProgramFolder) = False) Then
            Directory.CreateDirectory(ProgramFolder)
        End If
        Dim settings As XmlWriterSettings = New XmlWriterSettings()

        settings.Indent = True

        ' The file is named after the program, for example ctc_grx_license.xml, and an existing
        ' file is replaced.
        Dim writer = XmlWriter.Create(ProgramFolder & Table & "_license.xml", settings)

        'XML Writer
        With writer
            .WriteStartDocument()

            .WriteComment("License Data")
            .WriteStartElement("SoftwareLicense")

            ' Write the start tag for <OrderID> and its value.
            .WriteStartElement("OrderID")
            ' The id is written in its string form and is 0 if no OrderID was read.
            .WriteString(id)
            .WriteEndElement()

            .WriteStartElement("Name")
            .WriteString(name)
            .WriteEndElement()

            .WriteStartElement("EmailAddress")
            .WriteString(EmailAddress)
            .WriteEndElement()

            .WriteStartElement("AccountType")
            .WriteString(accountType)
            .WriteEndElement()

            .WriteStartElement("ProductKey")
            .WriteString(ProductKey)
            .WriteEndElement()

            .WriteEndDocument()

            .Close()
        End With
    End Function

    Public Function getID() As Integer
        Return id
    End Function

    Public Function getName() As String
        Return name
    End Function

    Public Function getEmailAddress() As String
        Return emailAddress
    End Function

    Public Function getAccountType() As String
        Return accountType
    End Function

    Public Function accessGranted() As Boolean
        ' Both fetched values must be present; the key must equal the fetched one exactly, while
        ' the fetched email is lowercased and stripped of spaces before it is compared.
        If (productKey IsNot Nothing AndAlso enteredKey = productKey AndAlso
            emailAddress IsNot Nothing AndAlso enteredUser = emailAddress.ToLower.Replace(" ", "")) Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
