Public Class PalFile
    Dim product As String = "NULL"          'Product that the color table is for - e.g. "Surface_Reflectivity"
    Dim units As String = "NULL"            'Units that the data that the color table represents - e.g. "dBZ"
    Dim step_ As Double = 5                 'Step - or difference in data value between the color table lines
    Dim scale As Double = Nothing           'Scale - dictates how many pixels an inch takes up on screen, unique to the age of the software that uses the color tables
    Dim decimals As Integer = Nothing       'Decimal - Specifies how many decimals should be used to represent data values - usually 0, 1, or 2, sometimes not used at all
    Dim offset As Double = Nothing          ' Offset - similar to step, it indicates the table values at which each color changes
    Dim paletteLines As New List(Of PaletteLine)

    Public Sub New(p As String, u As String, s As Double) 'Create a new PalFile without any PaletteLines
        product = p
        units = u
        step_ = s
    End Sub

    Public Sub New(p As String, u As String, s As Double, wspal As wspalFile) 'Create a new PalFile based on a wspalFile
        product = p
        units = u
        step_ = s
        paletteLines = wspal.getLines
    End Sub

    Function writePAL() As String 'Creates the palette file using the PaletteFile settings and PaletteLines and returns it's content
        Dim s As New System.Text.StringBuilder
        With s
            .AppendLine("")
            .AppendLine("; Created using CTC for GRX + WSV3 v2")
            .AppendLine("; Radar Tools Studio - www.radartools.example/color-table-creator.html")
            .AppendLine("")
            .AppendLine("Product: " & product)
            .AppendLine("Units: " & units)
            .AppendLine("Step: " & step_)

            If offset <> Nothing Then .AppendLine("Offset: " & offset)
            If scale <> Nothing Then .AppendLine("Scale: " & scale)
            If decimals > 0 AndAlso decimals < 3 Then .AppendLine("Decimals: " & decimals)

            .AppendLine("")

            For x As Integer = 0 To paletteLines.Count - 1 'Add palette data
                If paletteLines(x).isGradient = True Then 'If it's a "color" line then a gradient is used; a "Color" line, like a solidColor line, is written without A
                    If paletteLines(x).getRGBA = paletteLines(x).getRGBA2 Then 'If RGBA and RGBA2 are the same, then only RGBA is used
                        .AppendLine(paletteLines(x).getColorType & ": " & paletteLines(x).getDataValue & " " & If(paletteLines(x).getColorValue = 0, paletteLines(x).getRGB, paletteLines(x).getRGBA))
                    Else 'RGBA and RGBA2 are different, so both are used
                        .AppendLine(paletteLines(x).getColorType & ": " & paletteLines(x).getDataValue & " " & If(paletteLines(x).getColorValue = 0, paletteLines(x).getRGB & " " & paletteLines(x).getRGB2, paletteLines(x).getRGBA & " " & paletteLines(x).getRGBA2))
                    End If
                Else 'It's a solidColor line
                    .AppendLine(paletteLines(x).getColorType & ": " & paletteLines(x).getDataValue & " " & paletteLines(x).getRGB)
                End If
            Next
        End With

        Return s.ToString

    End Function

    Function addLine(newLine As PaletteLine) 'Function to adds a new palette line
        paletteLines.Add(newLine)
    End Function

    Function getLines() As List(Of PaletteLine) 'Returns the list of PaletteLines
        Return paletteLines
    End Function

    Function setScale(s As Double) 'Sets the value of Scale
        scale = s
    End Function

    Function setDecimals(d As Integer) 'Sets the value of Decimals
        decimals = d
    End Function

    Function setOffset(o As Double) 'Sets the value of Offset
        offset = o
    End Function
End Class
