Public Class PaletteLine
    'This class manages each individual line of a palette file.  This consists of a DataValue, RGBA and (optionally) RGBA2

    'A palette line can be a gradient with two sets of RGBA values, or a solid color with just a single RGBA.  This value is stored in "Gradient".  Gradient = True means a gradient exists, False means it's
    'just a solidColor
    'ColorType indicates which of 3 different types of colors this palette line object contains RGBA or RGBA2 values for:

    '0: "Color" - a gradient, represented by 2 RGBA values for each data value
    '1: "SolidColor" - a single RGBA value is represented for each set of DataValues, no gradient effect is used
    '2: "Color4" - a gradient, same as "Color" except it represents levels of transparency

    'The following variables are present for each PaletteLine.  Which variables are used depends on the value of Gradient and ColorType:

    Dim DataValue As Double 'The level for which a color is represented - e.g. 40dbz.  This variable is present in all PaletteLine objects
    Dim Gradient As Boolean = True 'Whether the palette line represents a gradient - true if it's a "Color" or "Color4" line.  Gradient = false for SolidColor lines
    Dim RGBA As String 'Color and, or transparency value of the color at this dataValue (or beginning of a gradient for "Color" and "color4" lines)
    Dim RGBA2 As String 'Color and, or transparency level for the end of the gradient created for "Color" and "color4" lines.  RGBA2 will be the same as RGBA for SolidColor lines
    Dim ColorType As Integer = 0 'Determines the value of "Color", "SolidColor" or "Color4" as specified in the palette file for this line:

    '0 = "Color" - the default
    '1 = "SolidColor"
    '2 = "Color4"

    'A palette line is composed of different elements which are handled differently depending on how they are changed.  User entered values and values parsed from .wspal files use function variables,
    'while values parsed from .pal files use New

    Sub New(DataLine As String) 'Tasks a line from a .wspal file and breaks it up into the appropriate variables
        While DataLine.contains(" ") = True Or DataLine.contains("|") = True
            DataLine = DataLine.Replace(" ", "") 'Removes remaining spaces or separators from the data string
            DataLine = DataLine.Replace("|", ";") 'Replaces various different value separators with a single value separator so the multiple RGBA values in the data string can be split
        End While

        Dim lineData As String() = DataLine.Split(";") 'Splits the data string into "RGBA", "RGBA2", "DataValue" and, for gradient rows, an empty last segment - or, for solid rows, into "RGBA" and "DataValue"
        If lineData.Count = 2 Then lineData = {lineData(0), lineData(0), lineData(1)} 'A solid row's RGBA2 is its RGBA

        RGBA = lineData(0).Replace(",", " ") 'Replaces values with commas with values separated with a space
        RGBA2 = lineData(1).Replace(",", " ") 'Replace RGBA2 values with commas with values separated with spaces
        DataValue = Double.Parse(lineData(2))

        If lineData.Count = 4 Then 'If the lineData.count = 4, then the 4th value indicates the color curve
            Gradient = True
            ColorType = 2 'Color curve represents a gradient with different transparency levels
        ElseIf lineData.Count = 3 Then 'if the lineData.count = 3, then color curve isn't specified, so the default (1) is used
            Gradient = False
            ColorType = 1 'The color curve value 1 represents a solid color without a gradient effect by default
        End If


    End Sub

    '"     " also represents "    ", "   ", "  " (one space) or all of the same number of whitespaces with the tab value replaced with whitespaces
    '=====================================================================================================================================================

    'BELOW THIS POINT: examples use the assumption that individual values are seperated by exactly one single whitespace
    'BELOW THIS POINT: color curve value replaced with "cc" in demonstrations

    Sub New(DataLine As String, ct As Integer) 'Tasks a color tables line from a .pal file and breaks it into its component parts

        ColorType = ct 'The color type is specified in the new line function

        DataLine = DataLine.Substring(DataLine.IndexOf(":") + 1, (DataLine.Length - DataLine.IndexOf(":") - 1)) 'Removes everything before and including ":"
        'The values to the left of ":" were read by the MainForm Sub Load rutine to determine whether to send the line data to this section of code (which only handles
        '.pal lines) or the class PaletteLine Sub New(DataLine As String) (which handles .wspal lines) after ":" was found, this routine takes all the data to the right
        'of ":"

        While DataLine.Chars(0) = " " Or DataLine.Contains("  ") 'Fix data line if it contains too many whitespaces

            DataLine = DataLine.Replace("  ", " ") 'Replace multiple whitespaces with single whitespaces

            If DataLine.Chars(0) = " " Then
                DataLine = DataLine.Substring(1, DataLine.Length - 1) 'Removes whitespace at the left of the string if it remains
            End If

        End While
        'Examples of ways data can be structured as seen in real-world palette files, this routine accounts for all of these:
        '1. Color: DataValue R G B 255 R G B 255   OR   1. Color: DataValue R G B 255 R G B
        '2. Color: DataValue R G B 255   OR   2. Color: DataValue R G B
        '3. Color: DataValue R G B A R G B A   OR   Color: DataValue R G B A R G B

        Dim lineData As String() = DataLine.TrimEnd.Split(" ") 'Drops the trailing blank, then splits all the 4 or 8 values (including A) into an array of 9 variables
        'example for "  Color: 5.0  0  0  0 255  255 255 255 255  " (containing arbitrary values for R and G and Direct Knowledge for A - whitespace count should not matter):
        'lineData = {"5.0","0","0","0","255","255","255","255"}

        'with the color type implied in the variable ct input from the Sub New rutine, all elements for the combinations of data structured inside of "lineData"
        'are analyzed and split up in this routine

        DataValue = Double.Parse(lineData(0), Globalization.CultureInfo.InvariantCulture) 'First value in lineData is DataValue, written with a decimal point

        If ColorType = 0 Then 'If the color type is "color" (0)

            Gradient = True 'Sets gradient to true.  All color lines are gradients

            RGBA = lineData(1) & " " & lineData(2) & " " & lineData(3) & " 255" 'The next three values are R G B, with full opacity added

            If lineData.Length > 7 Then 'If there are more values, then both RGBA and RGBA2 are represented separately, the first with its A

                RGBA2 = lineData(5) & " " & lineData(6) & " " & lineData(7) & " 255" 'RGB of RGBA2, after the first A

            ElseIf lineData.Length > 6 Then 'Both sets without A

                RGBA2 = lineData(4) & " " & lineData(5) & " " & lineData(6) & " 255" 'RGB or RGBA2

            Else 'There is only one set of values, so both RGBA and RGBA2 are the same

                RGBA2 = RGBA

            End If

        ElseIf ColorType = 1 Then 'in this case the color type is "solidColor" (1)

            Gradient = False 'This is not a gradient line
            RGBA = lineData(1) & " " & lineData(2) & " " & lineData(3) & " 255" 'Only RGB, not a gradient
            RGBA2 = RGBA 'RGBA and RGBA2 are therefore the same

        ElseIf ColorType = 2 Then 'in this case, the color type is "color4" (2)

            Gradient = True 'Always a gradient
            RGBA = lineData(1) & " " & lineData(2) & " " & lineData(3) & " " & lineData(4) 'RGBA includes the 4th value
            If lineData.Length > 8 Then 'Two 4 value sets instead of 1 if true
                RGBA2 = lineData(5) & " " & lineData(6) & " " & lineData(7) & " " & lineData(8) 'RGBA2 includes the 4th value of the last 4 values

            Else 'RGBA and RGBA2 are the same color

                RGBA2 = RGBA 'RGBA and RGBA2 are the same

            End If


        End If

    End Sub

    Function getDataValue() As Double
        Return DataValue
    End Function

    Function getRGB() As String
        Return getR() & " " & getG() & " " & getB() 'Get all R and G and B values and combine them in a string
    End Function

    Function getRGB2() As String
        Return getR2() & " " & getG2() & " " & getB2() 'Get all R and G and B2 values and combine them in a string
    End Function

    Function getRGBA() As String
        Return RGBA
    End Function

    Function getRGBA2() As String
        Return RGBA2
    End Function

    Private Function getRGBAValues(rgbaStr As String, pos As Integer) As Integer
        If rgbaStr <> Nothing Then

            Dim values As String() = rgbaStr.Split(" ") ' values = {"x","x","x","x"} (note x's can be up to three digits long)
            Dim values2(4) As Integer

            For x As Integer = 0 To values.Length - 1

                values2(x) = Integer.Parse(values(x))

            Next

            Return values2(pos) 'return values
        End If
    End Function

    Function getR() As Integer
        Return getRGBAValues(RGBA, 0)
    End Function

    Function getG() As Integer
        Return getRGBAValues(RGBA, 1)
    End Function

    Function getB() As Integer
        Return getRGBAValues(RGBA, 2)
    End Function

    Function getA() As Integer
        Return getRGBAValues(RGBA, 3)
    End Function

    Function getR2() As Integer
        Return getRGBAValues(RGBA2, 0)
    End Function

    Function getG2() As Integer
        Return getRGBAValues(RGBA2, 1)
    End Function

    Function getB2() As Integer
        Return getRGBAValues(RGBA2, 2)
    End Function

    Function getA2() As Integer
        Return getRGBAValues(RGBA2, 3)
    End Function

    Function isGradient() As Boolean
        Return Gradient
    End Function

    Function getColorValue() As Integer
        Return ColorType
    End Function

    Function getColorType() As String
        If ColorType = 0 Then
            Return "Color"
        ElseIf ColorType = 1 Then
            Return "SolidColor"
        ElseIf ColorType = 2 Then
            Return "Color4"
        End If
    End Function

End Class
