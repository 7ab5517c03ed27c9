''' <summary>
''' Drives the GRX and WSV3 builder forms through their controls and checks the exact text they
''' produce. Rows are added on one tab and the table is generated on another, so tests switch tabs
''' before clicking Button1. Imports go through Answer, which returns the message boxes raised
''' during the click.
''' </summary>
<TestFixture>
Public Class GRXBuilderTests
    Inherits FormTests

    ''' <summary>
    ''' Fills one row and clicks Add; an omitted second color becomes 0,0,0 so values from an
    ''' earlier row can't carry over.
    ''' </summary>
    Private Shared Sub AddRow(builder As GRX_Color_Table_Builder, colorType As String, value As Integer, rgb As Integer(), Optional rgb2 As Integer() = Nothing)
        builder.ColorTypes.SelectedItem = colorType
        builder.Value.Value = value
        builder.R.Value = rgb(0) : builder.G.Value = rgb(1) : builder.B.Value = rgb(2)
        rgb2 = If(rgb2, {0, 0, 0})
        builder.R2.Value = rgb2(0) : builder.G2.Value = rgb2(1) : builder.B2.Value = rgb2(2)
        builder.Add.PerformClick()
    End Sub

    <Test>
    Public Sub GenerateTableWritesHeaderFromProgramProductUnitAndRows()
        Dim builder As GRX_Color_Table_Builder = Forms.GRX_Color_Table_Builder
        builder.Show()
        builder.GRE.Checked = True
        builder.Product.SelectedItem = "2mt"
        builder.Unit.SelectedItem = "°F"
        builder.TabControl1.SelectedTab = builder.ColorScheme
        AddRow(builder, "Color", 10, {255, 0, 0}, {0, 0, 255})
        AddRow(builder, "SolidColor", 20, {0, 255, 0}, {9, 9, 9})
        AddRow(builder, "Color4", 30, {0, 0, 255})
        ' With RF_Value checked the next row becomes the RF line: "RF: 1 2 3" is expected and no
        ' "Color: 0 1 2 3" row.
        builder.RF_Value.Checked = True
        AddRow(builder, "Color", 0, {1, 2, 3})

        builder.TabControl1.SelectedTab = builder.GenerateTable
        builder.Button1.PerformClick()

        Dim text As String = builder.PalFile.Text
        ' Color keeps both colors; SolidColor drops its second color and Color4 with a 0,0,0
        ' second color ends after the first, each with a trailing space.
        For Each expected As String In {"Product:     2mt", "Units:       °F", "Scale:       1.8", "Offset:      32", "Step:        1",
                                        "RF:          1 2 3", "Color: 10 255 0 0 0 0 255", "SolidColor: 20 0 255 0 ", "Color4: 30 0 0 255 "}
            StringAssert.Contains(expected, text)
        Next
        StringAssert.DoesNotContain("Color: 0 1 2 3", text)
    End Sub

    <Test>
    Public Sub GenerateTableScalesToChosenUnit()
        Dim builder As GRX_Color_Table_Builder = Forms.GRX_Color_Table_Builder
        builder.Show()
        builder.TabControl1.SelectedTab = builder.GenerateTable
        ' Each entry is product, unit and expected scale; KDP is picked under GRL3, the rest under
        ' GRE.
        For Each choice As String() In New String()() {New String() {"KDP", "°/MI", "1.60934"}, New String() {"KDP", "°/NM", "1.852"}, New String() {"mslp", "in/Hg", "0.02953"}, New String() {"mehs", "IN", "0.0393701"}}
            If choice(0) = "KDP" Then builder.GRL3.Checked = True Else builder.GRE.Checked = True
            builder.Product.SelectedItem = choice(0)
            builder.Unit.SelectedItem = choice(1)
            builder.Button1.PerformClick()
            StringAssert.Contains("Scale:       " & choice(2), builder.PalFile.Text)
        Next
    End Sub

    <Test>
    Public Sub ImportedTableIsRegeneratedWithItsOwnHeader()
        Dim builder As GRX_Color_Table_Builder = Forms.GRX_Color_Table_Builder
        builder.Show()
        builder.TabControl1.SelectedTab = builder.ImportTable
        builder.FilePath.Text = TempFile("missing.pal")
        Assert.That(Answer(AddressOf builder.Import.PerformClick), [Is].EqualTo({"Invalid File Path"}))

        ' The header has a comment after ';', a tab and a double space; regeneration drops the
        ' comment, lowercases the values and row keys, writes single-space headers, adds Offset 0
        ' and no Decimals line.
        builder.FilePath.Text = TempFile("storm.pal", "Product: BR ; reflectivity" & vbNewLine & "Units: dBZ" & vbNewLine & "Step: 5" & vbNewLine & "Scale: 2" & vbNewLine &
                                         "Color: 10 255 0 0 0 0 255" & vbNewLine & "SolidColor:" & vbTab & "20  0 255 0" & vbNewLine)
        Assert.That(Answer(AddressOf builder.Import.PerformClick), [Is].EqualTo({"Color Table successfully imported"}))
        builder.TabControl1.SelectedTab = builder.GenerateTable
        builder.Button1.PerformClick()

        Dim text As String = builder.PalFile.Text
        For Each expected As String In {"Product: br", "Units: dbz", "Scale: 2", "Offset: 0", "Step: 5", "color: 10 255 0 0 0 0 255", "solidcolor: 20 0 255 0 "}
            StringAssert.Contains(expected, text)
        Next
        StringAssert.DoesNotContain("Decimals", text)
    End Sub

    <Test>
    Public Sub ImportKeepsFirstNineValuesOfTwoSetColorLine()
        Dim builder As GRX_Color_Table_Builder = Forms.GRX_Color_Table_Builder
        builder.Show()
        builder.TabControl1.SelectedTab = builder.ImportTable
        builder.FilePath.Text = TempFile("two-sets.pal", "Color4: 15 255 255 0 255 200 0 100 100" & vbNewLine)
        Assert.That(Answer(AddressOf builder.Import.PerformClick), [Is].EqualTo({"Color Table successfully imported"}))

        ' The file has ten tokens but nine are kept: the final 100 is in neither grid.
        Dim expected As String() = {"color4:", "15", "255", "255", "0", "255", "200", "0", "100"}
        For Each grid As DataGridView In {builder.ImportedTableView, builder.ColorSchemeTable}
            Assert.That(grid.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(cell) cell.Value), [Is].EqualTo(expected))
        Next
    End Sub

End Class

''' <summary>
''' Adds a solid and a smoothed row, previews them with Publish, then saves from the preview.
''' </summary>
<TestFixture>
Public Class WSV3BuilderTests
    Inherits FormTests

    <Test>
    Public Sub FinishPreviewsTableAndPreviewSaveWritesIt()
        Dim builder As WSV3_Color_Table_Builder = Forms.WSV3_Color_Table_Builder
        builder.Show()
        builder.FileName.Text = "Storm"
        ' R and A keep the form's starting values, shown as 255 in the expected text.
        builder.G.Value = 0 : builder.B.Value = 0 : builder.Value.Value = 10
        builder.Add.PerformClick()
        ' Smoothing makes the next row a gradient; G stays 0 from before and the second color
        ' keeps 255,255,255 with A2 at 128.
        builder.Smoothing.Checked = True
        builder.R.Value = 0 : builder.B.Value = 255 : builder.A2.Value = 128
        builder.Value.Value = 20
        builder.Add.PerformClick()

        builder.Publish.PerformClick()

        ' Each row ends with a space and the gradient value is closed by '|'; the saved file must
        ' match the preview exactly.
        Dim expected As String = "Storm" & vbNewLine & "255,0,0,255|10 " & vbNewLine & "0,0,255,255;255,255,255,128|20| "
        Assert.That(Forms.Preview.PalFile.Text, [Is].EqualTo(expected))
        Dim path As String = TempFile("storm.wspal")
        ' The save dialog opened by the preview is answered with the temp path.
        Answer(AddressOf Forms.Preview.Publish.PerformClick, path)
        Assert.That(File.ReadAllText(path), [Is].EqualTo(expected))
    End Sub

End Class
