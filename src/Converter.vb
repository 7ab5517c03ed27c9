' Converts colour palettes between .pal and .wspal text by reading a file into lines, building a
' PalFile or wspalFile from them and showing the written result in a preview box. In the .pal to
' .wspal direction, Browse fills the path and a default table name and enables Import; Import
' reads, converts and previews. In the other direction, choosing a product fills the unit list,
' choosing a unit presets scale and offset, and Import applies the step and any non-zero options
' before previewing. Save writes the preview text, not a freshly converted table, to the chosen
' file. Both tabs share one OpenFileDialog, so each browse handler sets its own extension and
' filter first.
Imports System.IO
Imports System.Text

Public Class Converter
    Private Sub Converter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The Import button on this tab starts disabled and is enabled only here, so a .pal import can
    ''' run only after a file has been picked through this dialog, even if a path is typed by hand.
    ''' </summary>
    Private Sub palFileBrowse_Click(sender As Object, e As EventArgs) Handles palFileBrowse.Click
        ' OpenFileDialog1 is shared with the .wspal tab, so the extension and filter are reset on
        ' every browse rather than set once.
        OpenFileDialog1.DefaultExt = "*.pal"
        OpenFileDialog1.Filter = "Color Palette Files|*.pal"
        If OpenFileDialog1.ShowDialog() = vbOK Then
            palFilePath.Text = OpenFileDialog1.FileName
            ' Takes the text after the last backslash and drops the last four characters, the
            ' ".pal" extension. For "C:\x\radar.pal" (length 14, last backslash at index 4), the
            ' start is 5 and the length is 14 - 4 - 5 = 5, giving "radar".
            wspalTableName.Text = OpenFileDialog1.FileName.Substring(palFilePath.Text.LastIndexOf("\") + 1, palFilePath.Text.Length - palFilePath.Text.LastIndexOf("\") - 5)
            palImport.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole .pal to .wspal path: file lines, then a PalFile holding only the colour
    ''' lines, then a wspalFile built from it, then its text in the preview box.
    ''' </summary>
    Private Sub palImport_Click(sender As Object, e As EventArgs) Handles palImport.Click
        If Not File.Exists(palFilePath.Text) Then
            MsgBox("Invalid File Path")
            Exit Sub
        End If
        'Read the file
        Dim parsedPALFile() As String = parseFile(palFilePath.Text)
        ' readPAL skips the first line and any line that is not a colour entry, so comments and
        ' settings in the source are not carried over.
        Dim sourcePAL As PalFile = readPAL(parsedPALFile)

        ' The table name is read from the text box at import time, so a name edited after browsing
        ' is the one used.
        Dim convertedTable As New wspalFile(wspalTableName.Text, sourcePAL)
        ' The Save button on this tab writes whatever this box holds, so hand edits made here
        ' before saving end up in the file.
        convertedWSPAL.Text = convertedTable.writeWSPAL()
    End Sub

    ''' <summary>
    ''' Unlike the .pal tab, this only fills the path; the Import button here is enabled from the
    ''' start and no name is derived.
    ''' </summary>
    Private Sub wspalFileBrowse_Click(sender As Object, e As EventArgs) Handles wspalFileBrowse.Click
        OpenFileDialog1.DefaultExt = "*.wspal"
        OpenFileDialog1.Filter = "WSV3 Color Palette Files|*.wspal"
        If OpenFileDialog1.ShowDialog() = vbOK Then
            wspalFilePath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Builds a .pal from a .wspal using the product, unit and step from the Required Data group,
    ''' then applies the Optional values.
    ''' </summary>
    Private Sub wspalImport_Click(sender As Object, e As EventArgs) Handles wspalImport.Click
        If Not File.Exists(wspalFilePath.Text) Then
            MsgBox("Invalid File Path")
            Exit Sub
        End If
        Dim parsedWSPALFile() As String = parseFile(wspalFilePath.Text)
        Dim sourceWSPAL As wspalFile = readWSPAL(parsedWSPALFile)

        ' Product and unit are passed as their displayed text, so a value typed into either combo
        ' box is used as it stands; the step is passed as the Decimal from its control, 5 by
        ' default.
        Dim convertedTable As New PalFile(specifiedProduct.Text, specifiedUnit.Text, specifiedStep.Value, sourceWSPAL)
        ' Zero means "not set" for all three options, so an explicit offset, scale or decimal
        ' count of 0 is never applied. The unit handler below sets the offset to 0 for most units,
        ' which leaves it unapplied.
        If specifiedOffset.Value <> 0 Then convertedTable.setOffset(specifiedOffset.Value)
        If specifiedScale.Value <> 0 Then convertedTable.setScale(specifiedScale.Value)
        ' The Decimals control only allows 0 to 2, so only 1 or 2 reach setDecimals.
        If specifiedDecimals.Value <> 0 Then convertedTable.setDecimals(specifiedDecimals.Value)
        convertedPAL.Text = convertedTable.writePAL()
    End Sub

    ''' <summary>
    ''' Writes the .pal preview text as it currently reads; pressing Save before Import writes the
    ''' empty box.
    ''' </summary>
    Private Sub palSave_Click(sender As Object, e As EventArgs) Handles palSave.Click
        Dim saveFile As New SaveFileDialog
        saveFile.InitialDirectory = "C:\Program Files (x86)\GRLevelX\"
        saveFile.DefaultExt = "*.pal"
        saveFile.Filter = "Color Palette Files|*.pal"
        If saveFile.ShowDialog() = vbOK Then
            ' Passing False gives UTF-8 without a byte order mark, so the file starts directly
            ' with the palette text.
            Dim encoding As New UTF8Encoding(False)
            ' The False argument overwrites an existing file instead of appending to it.
            Dim palOutFile = New StreamWriter(saveFile.FileName, False, encoding)

            palOutFile.Write(convertedPAL.Text)
            ' Closing flushes the buffered text to disk; the confirmation below is shown only
            ' after that.
            palOutFile.Close()

            MsgBox("Color Palette saved to " & saveFile.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as palSave_Click, writing the .wspal preview from the other tab.
    ''' </summary>
    Private Sub wspalSave_Click(sender As Object, e As EventArgs) Handles wspalSave.Click
        Dim saveFile As New SaveFileDialog
        saveFile.InitialDirectory = "C:\Program Files (x86)\TempoQuest\WSV3\palettes\"
        saveFile.DefaultExt = "*.wspal"
        saveFile.Filter = "WSV3 Color Palette Files|*.wspal"
        If saveFile.ShowDialog() = vbOK Then
            Dim encoding As New UTF8Encoding(False)
            Dim palOutFile = New StreamWriter(saveFile.FileName, False, encoding)

            palOutFile.Write(convertedWSPAL.Text)
            palOutFile.Close()

            MsgBox("Color Palette saved to " & saveFile.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the Step box showing as many decimal places as the output will use, so a step such as
    ''' 0.5 can be entered once Decimals is 1 or more.
    ''' </summary>
    Private Sub specifiedDecimals_ValueChanged(sender As Object, e As EventArgs) Handles specifiedDecimals.ValueChanged
        specifiedStep.DecimalPlaces = specifiedDecimals.Value
    End Sub

    ''' <summary>
    ''' Reads the whole file into memory, one array element per line with the line endings removed;
    ''' both import handlers share it.
    ''' </summary>
    Private Function parseFile(filePath As String) As String()
        Return File.ReadAllLines(filePath)
    End Function


    ''' <summary>
    ''' The first line becomes the table header passed to the wspalFile constructor; every following
    ''' line, blank or not, is passed to PaletteLine and added in file order.
    ''' </summary>
    Private Function readWSPAL(wspalData As String()) As wspalFile
        Dim wspalTable As wspalFile
        If wspalData.Count > 1 Then
            wspalTable = New wspalFile(wspalData(0))
            For i As Integer = 1 To wspalData.Count - 1
                Dim thisLine As New PaletteLine(wspalData(i))
                wspalTable.addLine(thisLine)
            Next
        End If
        Return wspalTable
    End Function

    ''' <summary>
    ''' Keeps only colour entries from a .pal and tags each with a code for its kind: 0 for
    ''' "color:", 1 for "solidcolor:", 2 for "color4:".
    ''' </summary>
    Private Function readPAL(palData As String()) As PalFile
        Dim palTable As PalFile
        If palData.Count > 1 Then
            ' The table always starts with product "BR", unit "dBZ" and step 10, whatever the
            ' source file's own settings are.
            palTable = New PalFile("BR", "dBZ", 10)
            ' Starts at index 1, so the first line of the file is never read as a colour entry.
            For i As Integer = 1 To palData.Count - 1
                ' Matching ignores case and looks anywhere in the line. "solidcolor:" also
                ' contains "color:", so it has to be excluded here or solid colours would be
                ' tagged 0. "color4:" does not contain "color:", so it reaches its own branch.
                If palData(i).ToLower.Contains("color:") And Not palData(i).ToLower.Contains("solidcolor:") Then
                    Dim thisLine As New PaletteLine(palData(i), 0)
                    palTable.addLine(thisLine)
                ElseIf palData(i).ToLower.Contains("solidcolor:") Then
                    Dim thisLine As New PaletteLine(palData(i), 1)
                    palTable.addLine(thisLine)
                ElseIf palData(i).ToLower.Contains("color4:") Then
                    Dim thisLine As New PaletteLine(palData(i), 2)
                    palTable.addLine(thisLine)
                End If
            Next
        End If
        Return palTable
    End Function

    ''' <summary>
    ''' Rebuilds the unit list for the chosen product. The list is cleared first so units from the
    ''' previous product never remain, and products with no branch, such as the header entries, the
    ''' blank entry or the probability products, leave it empty.
    ''' </summary>
    Private Sub specifiedProduct_SelectedIndexChanged(sender As Object, e As EventArgs) Handles specifiedProduct.SelectedIndexChanged
        specifiedUnit.Items.Clear()
        ' The comparisons are case-sensitive, so radar codes in capitals and model codes in lower
        ' case are listed separately even when they share a unit, for example "BR" and "br".
        If specifiedProduct.SelectedItem = "BR" Or specifiedProduct.SelectedItem = "br" Or specifiedProduct.SelectedItem = "RA" Or specifiedProduct.SelectedItem = "SN" Or specifiedProduct.SelectedItem = "IP" Or specifiedProduct.SelectedItem = "zr" Or specifiedProduct.SelectedItem = "ir" Or specifiedProduct.SelectedItem = "ip" Or specifiedProduct.SelectedItem = "ra" Or specifiedProduct.SelectedItem = "sn" Then
            specifiedUnit.Items.Add("dBZ")
        ElseIf specifiedProduct.SelectedItem = "BV" Or specifiedProduct.SelectedItem = "10mw" Or specifiedProduct.SelectedItem = "300w" Or specifiedProduct.SelectedItem = "500w" Or specifiedProduct.SelectedItem = "700w" Or specifiedProduct.SelectedItem = "850w" Or specifiedProduct.SelectedItem = "ebwd" Then 'Velocity Lines
            specifiedUnit.Items.Add("M/S")
            specifiedUnit.Items.Add("MPH")
            specifiedUnit.Items.Add("KTS")
            specifiedUnit.Items.Add("KM/H")
        ElseIf specifiedProduct.SelectedItem = "CC" Then '    Correlation Coefficient
            specifiedUnit.Items.Add("%")
        ElseIf specifiedProduct.SelectedItem = "DOD" Or specifiedProduct.SelectedItem = "DSD" Or specifiedProduct.SelectedItem = "snow3" Or specifiedProduct.SelectedItem = "snow6" Or specifiedProduct.SelectedItem = "snowd" Then
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "ET" Then 'Echo Tops
            specifiedUnit.Items.Add("KFT")
            specifiedUnit.Items.Add("MI")
            specifiedUnit.Items.Add("KM")
            specifiedUnit.Items.Add("NM")
        ElseIf specifiedProduct.SelectedItem = "HCA" Then 'Most Prevalent Hydrometor Classification
            specifiedUnit.Items.Add("TYPE")
        ElseIf specifiedProduct.SelectedItem = "KDP" Then 'KDP/Phi Correlation
            specifiedUnit.Items.Add("°/KM")
            specifiedUnit.Items.Add("°/MI")
            specifiedUnit.Items.Add("°/NM")
        ElseIf specifiedProduct.SelectedItem = "OHP" Then 'Office of Hydrometeorology Precip
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "SRV" Then 'Storm Relative Velocity
            specifiedUnit.Items.Add("M/S")
            specifiedUnit.Items.Add("MPH")
            specifiedUnit.Items.Add("KTS")
            specifiedUnit.Items.Add("KM/H")
        ElseIf specifiedProduct.SelectedItem = "STP" Then 'Storm Total Precip
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "SW" Then 'Spectral Width
            specifiedUnit.Items.Add("M/S")
            specifiedUnit.Items.Add("MPH")
            specifiedUnit.Items.Add("KTS")
            specifiedUnit.Items.Add("KM/H")
        ElseIf specifiedProduct.SelectedItem = "VIL" Then
            specifiedUnit.Items.Add("kg/m2")
        ElseIf specifiedProduct.SelectedItem = "ZDR" Then
            specifiedUnit.Items.Add("DB")
        ElseIf specifiedProduct.SelectedItem = "HCAS" Then 'Hydrometer Classification
            specifiedUnit.Items.Add("TYPE")
        ElseIf specifiedProduct.SelectedItem = "MEHS" Or specifiedProduct.SelectedItem = "mehs" Then 'Maximum Estimated Hail Size
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "NROT" Then 'Storm Relative Rotation
            specifiedUnit.Items.Add("NROT")
        ElseIf specifiedProduct.SelectedItem = "PHI" Then
            specifiedUnit.Items.Add("DEG")
        ElseIf specifiedProduct.SelectedItem = "POSH" Then 'Probability of Severe Hail
            specifiedUnit.Items.Add("%")
        ElseIf specifiedProduct.SelectedItem = "VILD" Then
            specifiedUnit.Items.Add("kg/m3")
        ElseIf specifiedProduct.SelectedItem = "2mt" Or specifiedProduct.SelectedItem = "2md" Or specifiedProduct.SelectedItem = "700t" Or specifiedProduct.SelectedItem = "850t" Or specifiedProduct.SelectedItem = "850d" Then
            specifiedUnit.Items.Add("°F")
            specifiedUnit.Items.Add("°C")
            specifiedUnit.Items.Add("K")
        ElseIf specifiedProduct.SelectedItem = "300h" Or specifiedProduct.SelectedItem = "500h" Or specifiedProduct.SelectedItem = "700h" Or specifiedProduct.SelectedItem = "850h" Or specifiedProduct.SelectedItem = "mllcl" Or specifiedProduct.SelectedItem = "mllfc" Then
            specifiedUnit.Items.Add("m")
            specifiedUnit.Items.Add("ft")
        ElseIf specifiedProduct.SelectedItem = "700v" Then
            specifiedUnit.Items.Add("ub/s")
        ElseIf specifiedProduct.SelectedItem = "ersh" Or specifiedProduct.SelectedItem = "srh1" Or specifiedProduct.SelectedItem = "uphl" Then
            specifiedUnit.Items.Add("m2/s2")
        ElseIf specifiedProduct.SelectedItem = "mlcape" Or specifiedProduct.SelectedItem = "mucape" Or specifiedProduct.SelectedItem = "sbcape" Or specifiedProduct.SelectedItem = "mlcin" Or specifiedProduct.SelectedItem = "mucin" Or specifiedProduct.SelectedItem = "sbcin" Then
            specifiedUnit.Items.Add("J/kg")
        ElseIf specifiedProduct.SelectedItem = "mslp" Then
            specifiedUnit.Items.Add("mb")
            specifiedUnit.Items.Add("in/Hg")
        ElseIf specifiedProduct.SelectedItem = "prob" Then 'Probability Specified Precipitation
            specifiedUnit.Items.Add("%")
        ElseIf specifiedProduct.SelectedItem = "cats1" Or specifiedProduct.SelectedItem = "phail" Or specifiedProduct.SelectedItem = "ptor" Or specifiedProduct.SelectedItem = "ptype" Or specifiedProduct.SelectedItem = "pwind" Or specifiedProduct.SelectedItem = "pxhail" Or specifiedProduct.SelectedItem = "pxtor" Or specifiedProduct.SelectedItem = "pxwind" Then
            'Leave Empty
        ElseIf specifiedProduct.SelectedItem = "rot" Then
            specifiedUnit.Items.Add("1/ks")
        ElseIf specifiedProduct.SelectedItem = "scp" Or specifiedProduct.SelectedItem = "stp" Or specifiedProduct.SelectedItem = "svrh" Or specifiedProduct.SelectedItem = "torh" Then
            specifiedUnit.Items.Add("risk")
        ElseIf specifiedProduct.SelectedItem = "vis" Or specifiedProduct.SelectedItem = "wv" Then
            specifiedUnit.Items.Add("256")
        End If
    End Sub

    ''' <summary>
    ''' Presets Scale and Offset for the chosen product and unit. These values are only passed on by
    ''' wspalImport_Click when they are non-zero.
    ''' </summary>
    Private Sub specifiedUnit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles specifiedUnit.SelectedIndexChanged
        ' In this branch the velocity factors are those for converting m/s, the unit given scale
        ' 1: 2.23694 for MPH, 1.94384 for KTS and 3.6 for KM/H. A unit that matches no inner
        ' branch leaves both values as they were.
        If specifiedProduct.SelectedItem = "BV" Or specifiedProduct.SelectedItem = "SRV" Or specifiedProduct.SelectedItem = "SW" Then
            If specifiedUnit.SelectedItem = "M/S" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "MPH" Then
                specifiedScale.Value = 2.23694
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "KTS" Then
                specifiedScale.Value = 1.94384
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "KM/H" Then
                specifiedScale.Value = 3.6
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "CC" Then
            specifiedScale.Value = 100
            specifiedOffset.Value = 0
        ElseIf specifiedProduct.SelectedItem = "DOD" Or specifiedProduct.SelectedItem = "DSD" Or specifiedProduct.SelectedItem = "OHP" Or specifiedProduct.SelectedItem = "STP" Or specifiedProduct.SelectedItem = "MEHS" Or specifiedProduct.SelectedItem = "mehs" Or specifiedProduct.SelectedItem = "snow3" Or specifiedProduct.SelectedItem = "snow6" Or specifiedProduct.SelectedItem = "snowd" Then
            If specifiedUnit.SelectedItem = "MM" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "CM" Then
                specifiedScale.Value = 0.1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "IN" Then
                specifiedScale.Value = 0.0393701
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "FT" Then
                specifiedScale.Value = 0.00328084
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "ET" Then
            If specifiedUnit.SelectedItem = "KFT" Then
                specifiedScale.Value = 3.28084
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "MI" Then
                specifiedScale.Value = 0.621371
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "KM" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "NM" Then
                specifiedScale.Value = 0.539957
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "KDP" Then
            If specifiedUnit.SelectedItem = "°/KM" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "°/MI" Then
                specifiedScale.Value = 1.60934
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "°/NM" Then
                specifiedScale.Value = 1.852
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "mslp" Then
            If specifiedUnit.SelectedItem = "mb" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "in/Hg" Then
                specifiedScale.Value = 0.02953
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "300h" Or specifiedProduct.SelectedItem = "500h" Or specifiedProduct.SelectedItem = "700h" Or specifiedProduct.SelectedItem = "850h" Or specifiedProduct.SelectedItem = "mllcl" Or specifiedProduct.SelectedItem = "mllfc" Then
            If specifiedUnit.SelectedItem = "m" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "ft" Then
                specifiedScale.Value = 3.28084
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "2mt" Or specifiedProduct.SelectedItem = "2md" Or specifiedProduct.SelectedItem = "700t" Or specifiedProduct.SelectedItem = "850t" Or specifiedProduct.SelectedItem = "850d" Then
            If specifiedUnit.SelectedItem = "°C" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "°F" Then
                specifiedScale.Value = 1.8
                specifiedOffset.Value = 32
            ElseIf specifiedUnit.SelectedItem = "K" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 273
            End If
        Else
            specifiedScale.Value = 0
            specifiedOffset.Value = 0
        End If
    End Sub
End Class
