''' <summary>
''' Exercises both directions of the Converter form: .pal into .wspal text on the first tab, and
''' .wspal into .pal text on TabPage2. Paths are supplied through the browse buttons, whose dialogs
''' Answer fills in, and each test compares the converted text box with exact output.
''' </summary>
<TestFixture>
Public Class ConverterTests
    Inherits FormTests

    Private Const WSV3Table As String = "Storm" & vbCrLf & "255,0,0,255|10" & vbCrLf & "0,0,255,255;255,255,255,128|20|"

    <Test>
    Public Sub PalImportConvertsColorLinesToWspal()
        Dim converter As Converter = Forms.Converter
        converter.Show()
        ' The value-5 row sits before the Product line and is absent from the result. A plain
        ' Color row becomes a gradient to itself, an eight-value Color row is read as two RGBA
        ' sets, and a six-value row as two RGB sets with alpha 255.
        Dim path As String = TempFile("radar.pal", "Color: 5 9 9 9" & vbNewLine & "Product: BR" & vbNewLine & "Step: 10" & vbNewLine & "Color: 10 255 0 0" & vbNewLine &
                                      "SolidColor: 20 0 255 0" & vbNewLine & "Color4: 30 0 0 255 128 255 255 255 0" & vbNewLine & "Color: 40 255 0 0 255 0 0 255 255" & vbNewLine & "Color: 50 0 128 255 255 255 0 " & vbNewLine)
        Answer(AddressOf converter.palFileBrowse.PerformClick, path)
        Assert.That(converter.palFilePath.Text, [Is].EqualTo(path))
        converter.wspalTableName.Text = "Radar"

        converter.palImport.PerformClick()

        Assert.That(converter.convertedWSPAL.Text, [Is].EqualTo("Radar" & vbNewLine & "255,0,0,255;255,0,0,255|10|" & vbNewLine & "0,255,0,255|20" & vbNewLine & "0,0,255,128;255,255,255,0|30|" & vbNewLine & "255,0,0,255;0,0,255,255|40|" & vbNewLine & "0,128,255,255;255,255,0,255|50|"))
    End Sub

    <Test>
    Public Sub PalImportReadsPointDecimalsInAnyCulture()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' This culture uses a comma separator while the file uses a point. The expected suffix is
        ' built from 2.5 under the same culture, and Finally restores the old culture so later
        ' tests are unaffected.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Dim converter As Converter = Forms.Converter
            converter.Show()
            Answer(AddressOf converter.palFileBrowse.PerformClick, TempFile("radar.pal", "Product: BR" & vbNewLine & "Color: 2.5 255 0 0"))
            converter.palImport.PerformClick()

            StringAssert.EndsWith("|" & 2.5 & "|", converter.convertedWSPAL.Text)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Test>
    Public Sub ImportOfMissingFileIsRefusedWithMessage()
        Dim converter As Converter = Forms.Converter
        converter.Show()
        Answer(AddressOf converter.palFileBrowse.PerformClick, TempFile("radar.pal", "Product: BR"))
        ' Appending a character makes the browsed path point to no file; both import buttons must
        ' then show the same message.
        converter.palFilePath.Text &= "x"
        Assert.That(Answer(AddressOf converter.palImport.PerformClick), [Is].EqualTo({"Invalid File Path"}))

        converter.TabControl1.SelectedTab = converter.TabPage2
        Assert.That(Answer(AddressOf converter.wspalImport.PerformClick), [Is].EqualTo({"Invalid File Path"}))
    End Sub

    ''' <summary>
    ''' Imports WSV3Table from a fresh temp file with the given header choices and step 10, and
    ''' returns the .pal preview text.
    ''' </summary>
    Private Shared Function ImportWSPAL(product As String, unit As String, decimals As Integer) As String
        Dim converter As Converter = Forms.Converter
        converter.Show()
        converter.TabControl1.SelectedTab = converter.TabPage2
        Answer(AddressOf converter.wspalFileBrowse.PerformClick, TempFile("storm.wspal", WSV3Table))
        converter.specifiedProduct.SelectedItem = product
        converter.specifiedUnit.SelectedItem = unit
        converter.specifiedStep.Value = 10
        converter.specifiedDecimals.Value = decimals
        converter.wspalImport.PerformClick()
        Return converter.convertedPAL.Text
    End Function

    <Test>
    Public Sub WspalImportPreviewsPalWithChosenHeader()
        Dim text As String = ImportWSPAL("2mt", "°C", 0)

        ' The solid row becomes SolidColor without its alpha, the gradient becomes Color4 with all
        ' eight channels, and a blank line separates header from rows.
        StringAssert.Contains(String.Join(Environment.NewLine, {"Product: 2mt", "Units: °C", "Step: 10", "Scale: 1", "", "SolidColor: 10 255 0 0", "Color4: 20 0 0 255 255 255 255 255 128", ""}), text)
    End Sub

    <Test>
    Public Sub WspalImportAppliesOnlyNonZeroHeaderOptions()
        ' Kelvin with two decimals adds Offset 273 and a Decimals line; BR in dBZ with no decimals
        ' ends the header right after Step.
        StringAssert.Contains(String.Join(Environment.NewLine, {"Step: 10", "Offset: 273", "Scale: 1", "Decimals: 2", ""}), ImportWSPAL("2mt", "K", 2))
        StringAssert.Contains(String.Join(Environment.NewLine, {"Step: 10", "", ""}), ImportWSPAL("BR", "dBZ", 0))
    End Sub

    <Test>
    Public Sub WspalImportScalesToChosenUnit()
        StringAssert.Contains("Scale: 0.02953" & Environment.NewLine, ImportWSPAL("mslp", "in/Hg", 0))
        StringAssert.Contains("Scale: 1.60934" & Environment.NewLine, ImportWSPAL("KDP", "°/MI", 0))
        StringAssert.Contains("Scale: 1.852" & Environment.NewLine, ImportWSPAL("KDP", "°/NM", 0))
        StringAssert.Contains("Scale: 0.0393701" & Environment.NewLine, ImportWSPAL("mehs", "IN", 0))
    End Sub

End Class
