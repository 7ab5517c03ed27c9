Public Class wspalFile
    Dim tableName As String = "NULL"        'Name of the color table - the first line of a .wspal file
    Dim paletteLines As New List(Of PaletteLine)

    Public Sub New(header As String) 'Create a new wspalFile without any PaletteLines, named by the first line of a .wspal file
        tableName = header
    End Sub

    Public Sub New(t As String, pal As PalFile) 'Create a new wspalFile based on a PalFile
        tableName = t
        paletteLines = pal.getLines
    End Sub

    Function writeWSPAL() As String 'Creates the .wspal file content the way the WSV3 builder writes it - the table name, then one line per PaletteLine
        Dim s As New System.Text.StringBuilder
        s.Append(tableName)

        For x As Integer = 0 To paletteLines.Count - 1
            If paletteLines(x).isGradient = True Then 'A gradient is written as "R,G,B,A;R2,G2,B2,A2|value|"
                s.Append(vbNewLine & paletteLines(x).getRGBA.Replace(" ", ",") & ";" & paletteLines(x).getRGBA2.Replace(" ", ",") & "|" & paletteLines(x).getDataValue & "|")
            Else 'A solid color is written as "R,G,B,A|value"
                s.Append(vbNewLine & paletteLines(x).getRGBA.Replace(" ", ",") & "|" & paletteLines(x).getDataValue)
            End If
        Next

        Return s.ToString
    End Function

    Function addLine(newLine As PaletteLine) 'Function to adds a new palette line
        paletteLines.Add(newLine)
    End Function

    Function getLines() As List(Of PaletteLine) 'Returns the list of PaletteLines
        Return paletteLines
    End Function
End Class
