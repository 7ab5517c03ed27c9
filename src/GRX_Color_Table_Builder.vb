' Builds a color palette as text from form input and writes it to a .pal file. Rows reach
' ColorSchemeTable in two ways: the Add button turns the row editor's value and one or two RGB
' triples into cells, and parseColorTable splits each color line of an imported file into cells.
' returnPalFile joins a header with every row's cells into the text shown in PalFile, and the save
' button writes that text unchanged. Once isImportedTable is set, the header is copied from the
' import labels. Otherwise it comes from the Product, Unit, Step_ and DecimalVal controls plus the
' Scale and Offset fields that returnUnit fills, and RFrgb adds an optional RF line.
''' <summary>
''' Partial class whose designer half creates every control, grid column and timer that these
''' handlers read and write.
''' </summary>
Public Class GRX_Color_Table_Builder

    ''' <summary>
    ''' Multiplier and additive term for the palette header. returnUnit writes them from the Product
    ''' and Unit pair and returnPalFile reads them. Both start at 0 and keep their last values when
    ''' no branch of returnUnit matches.
    ''' </summary>
    Dim Scale As Double
    Dim Offset As Double
    ''' <summary>
    ''' Once an import succeeds this stays True, so every later generated header is copied from the
    ''' import labels instead of the table-property controls.
    ''' </summary>
    Dim isImportedTable As Boolean = False

    ''' <summary>
    ''' Rebuilds the swatch whenever R, G or B changes, including changes made by the screen sampler
    ''' or the color dialog. The three-argument FromArgb gives a fully opaque color, and the 0..255
    ''' ranges set on the controls keep it from throwing.
    ''' </summary>
    Private Sub RGBA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R.ValueChanged, G.ValueChanged, B.ValueChanged
        RGBA_preview.BackColor = Color.FromArgb(R.Value, G.Value, B.Value)
    End Sub

    ''' <summary>
    ''' Works like RGBA_ValueChanged for the second triple; because R2, G2 and B2 start at 0, the
    ''' swatch starts black.
    ''' </summary>
    Private Sub RGBA2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R2.ValueChanged, G2.ValueChanged, B2.ValueChanged
        RGBA2_preview.BackColor = Color.FromArgb(R2.Value, G2.Value, B2.Value)
    End Sub

    ''' <summary>
    ''' Space-separated RGB text for the palette's RF line, set only by the Add button with the RF
    ''' box ticked. While it is still Nothing, returnPalFile's comparison with "" treats it as empty
    ''' and writes no RF line.
    ''' </summary>
    Dim RFrgb As String

    ''' <summary>
    ''' Handles the Add button. Any exception stops the work at the failing step and shows one
    ''' message box. One example is SelectedItem being Nothing because no color type was picked.
    ''' </summary>
    Private Sub Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add.Click
        Try
            Dim RGBval1 As String
            Dim RGBval2 As String

            ' With the RF box ticked, the first triple becomes the RF line and no grid row is
            ' added; a later tick replaces the earlier value.
            If RF_Value.Checked Then
                RFrgb = R.Value & " " & G.Value & " " & B.Value
            Else

                RGBval1 = R.Value & " " & G.Value & " " & B.Value
                RGBval2 = R2.Value & " " & G2.Value & " " & B2.Value

                ' A row keeps only the first triple for Solid types, when the second group is
                ' disabled, or when the second triple is 0 0 0, so a black second color counts as
                ' absent. Example: Color, value 20, RGB 255 0 0 and RGB2 0 0 0 adds "Color:", 20,
                ' 255, 0, 0 and leaves columns 5 to 8 empty.
                If ColorTypes.SelectedItem.Contains("Solid") Or RGBA2.Enabled = False Or (RGBval2 = "0 0 0") Then
                    ' The appended colon gives the "Color:" form that parseColorTable splits on
                    ' and that returnPalFile writes as the row's first word.
                    ColorSchemeTable.Rows.Add(New String() {ColorTypes.SelectedItem.ToString & ":", Value.Value, R.Value, G.Value, B.Value})
                Else
                    ColorSchemeTable.Rows.Add(New String() {ColorTypes.SelectedItem.ToString & ":", Value.Value, R.Value, G.Value, B.Value, R2.Value, G2.Value, B2.Value})
                End If
            End If

            ' The grid keeps its blank new-entry row last, so RowCount - 2 is the last real row.
            ' Column 8 is the read-only preview: its background is painted with the first triple
            ' and it holds no text. With an empty grid the index is -1, which throws and lands in
            ' the Catch.
            ColorSchemeTable.Rows.Item(ColorSchemeTable.RowCount - 2).Cells.Item(8).Style.BackColor = Color.FromArgb(R.Value, G.Value, B.Value)
            ColorSchemeTable.AutoResizeColumns()

        Catch ex As Exception
            MsgBox("ERROR: Unable to create line, required values missing. Please try again.")
        End Try
    End Sub


    Public Event SortCompare As DataGridViewSortCompareEventHandler

    Private Sub ColorSchemeTable_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles ColorSchemeTable.SortCompare
        ' Try a case-sensitive string comparison with the values contained in the cells.
        e.SortResult = String.Compare(e.CellValue1.ToString(), e.CellValue2.ToString())

        ' If the cell values are equal, this handler determines
        ' the sort result using the ProductValue column's values.
        If e.SortResult = 0 AndAlso e.Column.Name <> "ProductValue" Then
            e.SortResult = String.Compare(ColorSchemeTable.Rows(e.RowIndex1).Cells("ProductValue").Value.ToString(), ColorSchemeTable.Rows(e.RowIndex2).Cells("ProductValue").Value.ToString())
        End If
        ' Marking the event handled makes the grid use this SortResult instead of its own
        ' comparison.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Enables the second color group only for non-Solid types; the Add button also reads
    ''' RGBA2.Enabled to decide whether a second triple is written.
    ''' </summary>
    Private Sub ColorTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTypes.SelectedIndexChanged
        If ColorTypes.SelectedItem.Contains("Solid") Then
            RGBA2.Enabled = False
        Else
            RGBA2.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Copies the step and decimal settings into the value editor once, at load; nothing in this
    ''' class copies them again, so later changes to Step_ or DecimalVal do not reach Value. The
    ''' second group starts disabled because no color type is selected yet.
    ''' </summary>
    Private Sub Color_Table_Builder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TopMost = False
        Value.Increment = Step_.Value
        Value.DecimalPlaces = DecimalVal.Value
        RGBA2.Enabled = False
    End Sub

    Private Sub Publish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        returnUnit()
        returnPalFile()
    End Sub

    ''' <summary>
    ''' The button's caption doubles as the sampling state: "Get from Cursor" means idle. While
    ''' sampling, pressing the space bar clicks the still-focused button, which stops the timer and
    ''' keeps the last sampled color.
    ''' </summary>
    Private Sub RGBA_Cursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGBA_Cursor.Click
        If RGBA_Cursor.Text = "Get from Cursor" Then
            RGBA_timer.Start()
            RGBA_Cursor.Text = "Press Space Bar"
        Else
            RGBA_timer.Stop()
            RGBA_Cursor.Text = "Get from Cursor"
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as RGBA_Cursor_Click, driving the second timer and the second triple.
    ''' </summary>
    Private Sub RGBA2_Cursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGBA2_Cursor.Click
        If RGBA2_Cursor.Text = "Get from Cursor" Then
            RGBA2_timer.Start()
            RGBA2_Cursor.Text = "Press Space Bar"
        Else
            RGBA2_timer.Stop()
            RGBA2_Cursor.Text = "Get from Cursor"
        End If
    End Sub


    ''' <summary>
    ''' Captures the screen whose bounds contain point (0,0), so bitmap pixel coordinates match
    ''' cursor coordinates only on that screen. Any failure falls through the Catch and returns
    ''' Nothing; the timer handlers then throw on GetPixel and reset the color to black.
    ''' </summary>
    Function MakeScreenShot() As Bitmap
        Try
            Dim ScreenSize As Rectangle = Screen.GetBounds(Point.Empty)
            Dim bmp As Bitmap = New Bitmap(ScreenSize.Width, ScreenSize.Height)

            ' Using disposes the Graphics after the copy, while the bitmap itself goes back to the
            ' caller.
            Using g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(Point.Empty, Point.Empty, ScreenSize.Size)
            End Using

            Return bmp

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Runs every 2000 ms while sampling. Each tick grabs a screenshot, reads the pixel under the
    ''' mouse and loads it into R, G and B, whose ValueChanged handler repaints the swatch. A failed
    ''' capture, or a cursor outside the captured screen, makes GetPixel throw and the color resets
    ''' to 0 0 0.
    ''' </summary>
    Private Sub RGBA_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGBA_timer.Tick

        Try
            Using bmp As Bitmap = MakeScreenShot()
                Dim CursorLocation As Point = Cursor.Position

                Dim pxColor As Color = bmp.GetPixel(CursorLocation.X, CursorLocation.Y)

                R.Value = pxColor.R
                G.Value = pxColor.G
                B.Value = pxColor.B
            End Using
        Catch ex As Exception
            R.Value = 0
            G.Value = 0
            B.Value = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same sampling as RGBA_timer_Tick, writing into R2, G2 and B2 instead.
    ''' </summary>
    Private Sub RGBA2_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGBA2_timer.Tick
        Try
            Using bmp As Bitmap = MakeScreenShot()
                Dim CursorLocation As Point = Cursor.Position

                Dim pxColor As Color = bmp.GetPixel(CursorLocation.X, CursorLocation.Y)

                R2.Value = pxColor.R
                G2.Value = pxColor.G
                B2.Value = pxColor.B
            End Using
        Catch ex As Exception
            R2.Value = 0
            G2.Value = 0
            B2.Value = 0
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    ''' <summary>
    ''' Chooses Scale and Offset from the selected Product and then, for most products, from the
    ''' selected Unit. For example, BV with MPH gives Scale 2.23694 and Offset 0, and 2mt with °F
    ''' gives Scale 1.8 and Offset 32. Products in the first list get 1 and 0 whatever the unit. A
    ''' product or unit that matches no branch leaves both fields unchanged.
    ''' </summary>
    Public Sub returnUnit()
        Try
            If Product.SelectedItem = "BR" Or Product.SelectedItem = "ZDR" Or Product.SelectedItem = "VIL" Or Product.SelectedItem = "HCA" Or Product.SelectedItem = "VILD" Or Product.SelectedItem = "HCAS" Or Product.SelectedItem = "PHI" Or Product.SelectedItem = "POSH" Or Product.SelectedItem = "BR" Or Product.SelectedItem = "br" Or Product.SelectedItem = "zr" Or Product.SelectedItem = "ir" Or Product.SelectedItem = "ip" Or Product.SelectedItem = "ra" Or Product.SelectedItem = "sn" Or Product.SelectedItem = "IP" Or Product.SelectedItem = "RA" Or Product.SelectedItem = "SN" Then
                Scale = 1
                Offset = 0

            ElseIf Product.SelectedItem = "BV" Or Product.SelectedItem = "SRV" Or Product.SelectedItem = "SW" Then
                If Unit.SelectedItem = "M/S" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "MPH" Then
                    Scale = 2.23694
                    Offset = 0
                ElseIf Unit.SelectedItem = "KTS" Then
                    Scale = 1.94384
                    Offset = 0
                ElseIf Unit.SelectedItem = "KM/H" Then
                    Scale = 3.6
                    Offset = 0
                End If
            ElseIf Product.SelectedItem = "CC" Then
                Scale = 100
                Offset = 0

            ElseIf Product.SelectedItem = "DOD" Or Product.SelectedItem = "DSD" Or Product.SelectedItem = "OHP" Or
                Product.SelectedItem = "STP" Or Product.SelectedItem = "MEHS" Or Product.SelectedItem = "mehs" Or
            Product.SelectedItem = "snow3" Or Product.SelectedItem = "snow6" Or Product.SelectedItem = "snowd" Then

                If Unit.SelectedItem = "MM" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "CM" Then
                    Scale = 0.1
                    Offset = 0
                ElseIf Unit.SelectedItem = "IN" Then
                    Scale = 0.0393701
                    Offset = 0
                ElseIf Unit.SelectedItem = "FT" Then
                    Scale = 0.00328084
                    Offset = 0
                End If

            ElseIf Product.SelectedItem = "ET" Then
                If Unit.SelectedItem = "KFT" Then
                    Scale = 3.28084
                    Offset = 0
                ElseIf Unit.SelectedItem = "MI" Then
                    Scale = 0.621371
                    Offset = 0
                ElseIf Unit.SelectedItem = "KM" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "NM" Then
                    Scale = 0.539957
                    Offset = 0
                End If

            ElseIf Product.SelectedItem = "KDP" Then
                If Unit.SelectedItem = "°/KM" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "°/MI" Then
                    Scale = 1.60934
                    Offset = 0
                ElseIf Unit.SelectedItem = "°/NM" Then
                    Scale = 1.852
                    Offset = 0
                End If

            ElseIf Product.SelectedItem = "mslp" Then
                If Unit.SelectedItem = "mb" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "in/Hg" Then
                    Scale = 0.02953
                    Offset = 0
                End If

            ElseIf Product.SelectedItem = "300h" Or Product.SelectedItem = "500h" Or Product.SelectedItem = "700h" Or
                Product.SelectedItem = "850h" Or Product.SelectedItem = "mllcl" Or Product.SelectedItem = "mllfc" Then

                If Unit.SelectedItem = "m" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "ft" Then
                    Scale = 3.28084
                    Offset = 0
                End If

            ElseIf Product.SelectedItem = "2mt" Or Product.SelectedItem = "2md" Or Product.SelectedItem = "700t" Or
                Product.SelectedItem = "850t" Or Product.SelectedItem = "850d" Then
                If Unit.SelectedItem = "°C" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "°F" Then
                    Scale = 1.8
                    Offset = 32
                ElseIf Unit.SelectedItem = "K" Then
                    Scale = 1
                    Offset = 273
                End If

            End If

        Catch ex As Exception
            MsgBox("An error has occurred during unit conversions", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the palette text in this order: header comments, the settings block, an optional RF
    ''' line, then one line per grid row. The local StringBuilder named PalFile hides the form's
    ''' PalFile text box inside this function. On the form-controls path, both Product and Unit must
    ''' have a selection, because ToString on a Nothing SelectedItem throws.
    ''' </summary>
    Public Function returnPalFile() As String
        Dim PalFile As New System.Text.StringBuilder()
        With PalFile
            .AppendLine("")
            .AppendLine("; Created using CTC for GRX + WSV3 v2")
            .AppendLine("; Palette Tools - www.palette-tools.example/color-table-creator.html")
            .AppendLine("")
            .AppendLine("")

            ' Imported header lines are the label captions, such as "Product: br", in lower case
            ' because parseColorTable lowercases the file. Scale and Decimals are dropped when
            ' they read 0, including labels that parseColorTable set to 0 because the file had no
            ' such line. A label that was never filled keeps its bare caption, such as "Step:".
            If isImportedTable = True Then
                .AppendLine(Label18.Text)
                .AppendLine(Label17.Text)
                If Label19.Text <> "Scale: 0" Then
                    .AppendLine(Label19.Text)
                End If
                .AppendLine(Label7.Text)
                .AppendLine(Label16.Text)
                If Label15.Text <> "Decimals: 0" Then
                    .AppendLine(Label15.Text)
                End If
            Else
                .AppendLine("Product:     " & Product.SelectedItem.ToString)
                .AppendLine("Units:       " & Unit.SelectedItem.ToString)
                ' Comparing a Double or Decimal with Nothing compares it with 0, so a zero Scale
                ' or zero Decimals writes no line.
                If Not Scale = Nothing Then
                    .AppendLine("Scale:       " & Scale)
                End If
                .AppendLine("Offset:      " & Offset)
                .AppendLine("Step:        " & Step_.Value)
                If DecimalVal.Value <> Nothing Then
                    .AppendLine("Decimals:    " & DecimalVal.Value)
                End If

            End If

            .AppendLine("")
            If RFrgb <> "" Then
                .AppendLine("RF:          " & RFrgb)
            End If
            .AppendLine("")

            ' Each cell adds its text plus a space, an empty cell adds only the space, and the
            ' final space is then removed. A five-value row "Color:" 20 255 0 0 therefore becomes
            ' "Color: 20 255 0 0" followed by four spaces, from the empty columns 5 to 7 and the
            ' preview column.
            For Each row As DataGridViewRow In ColorSchemeTable.Rows
                ' Skips the grid's blank new-entry row, whose cells hold no values.
                If Not row.IsNewRow Then
                    Dim line As String = String.Empty
                    For cell As Integer = 0 To row.Cells.Count - 1
                        line &= row.Cells(cell).Value & " "
                    Next

                    .AppendLine(line.Remove(line.Length - 1, 1))
                End If
            Next

            .AppendLine("")
        End With

        Return PalFile.ToString
    End Function


    ''' <summary>
    ''' Only a confirmed choice replaces the path. The filter lists only .pal files, but Import
    ''' accepts any existing path typed into FilePath.
    ''' </summary>
    Private Sub FileBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileBrowse.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FilePath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Reads the file, shows its settings in the import labels and appends every color line to both
    ''' grids. Each line is lowercased and cut at its first semicolon, so comments vanish and
    ''' keywords match in any case. The first keyword found by Contains, tested in the order
    ''' product, units, scale, step, decimal, offset, color, decides a line's kind; "solidcolor4"
    ''' lines therefore count as color lines. A number that fails to parse throws to the caller.
    ''' </summary>
    Public Function parseColorTable(ByVal filePath As String)
        Dim lowerLines As New ArrayList()
        Dim file As String() = System.IO.File.ReadAllLines(filePath)
        Dim fileString As String

        For Each line In file
            lowerLines.Add(line.ToLower.Split(";")(0))
        Next

        ' These locals hide the form's Product, Scale, Step_ and Offset members, so parsing never
        ' changes the controls or the fields that returnUnit sets.
        Dim Product As String = "NULL"
        Dim Units As String = "NULL"
        Dim Scale As Double = 0
        Dim Step_ As Double = 5
        Dim Decimals As Integer = 0
        Dim Offset As Double = 0

        For Each line In lowerLines
            If line.Contains("product") Then
                Product = line.Replace("product:", "").Replace(" ", "")
                Label18.Text = "Product: " + Product
            ElseIf line.Contains("units") Then
                Units = line.Replace("units:", "").Replace(" ", "")
                Label17.Text = "Units: " + Units
            ElseIf line.Contains("scale") Then
                Scale = Double.Parse(line.Replace("scale:", "").Replace(" ", ""))
                Label19.Text = "Scale: " + Scale.ToString
            ElseIf line.Contains("step") Then
                Step_ = Double.Parse(line.Replace("step:", "").Replace(" ", ""))
                Label16.Text = "Step: " + Step_.ToString
            ElseIf line.Contains("decimal") Then
                ' Accepts both "decimal:" and "decimals:"; the first Replace leaves "decimals:"
                ' intact because its colon follows the s.
                Decimals = Integer.Parse(line.Replace("decimal:", "").Replace("decimals:", "").Replace(" ", ""))
                Label15.Text = "Decimals: " + Decimals.ToString
            ElseIf line.Contains("offset") Then
                Offset = Double.Parse(line.Replace("offset:", "").Replace(" ", ""))
                Label7.Text = "Offset: " + Offset.ToString
            ElseIf line.Contains("color") Then
                ' On each color line, any label still showing a bare caption gets 0, so
                ' returnPalFile can drop Scale and Decimals and write Offset as 0.
                If Label15.Text = "Decimals:" Then
                    Label15.Text = "Decimals: " + Decimals.ToString
                End If
                If Label19.Text = "Scale:" Then
                    Label19.Text = "Scale: " + Scale.ToString
                End If
                If Label7.Text = "Offset:" Then
                    Label7.Text = "Offset: " + Offset.ToString
                End If

                ' Example: "color: 10 255 0 0" becomes "color:,,10,255,0,0", the loop below turns
                ' it into "color:,10,255,0,0", and the split gives "color:", "10", "255", "0",
                ' "0".
                fileString = line.Replace(":", ":,").Replace(" ", ",").Replace(vbTab, ",")

                ' Repeats until no doubled comma is left, because a single pass turns ",,," into
                ' ",," only.
                While (fileString.Contains(",,"))
                    fileString = fileString.Replace(",,", ",")
                End While

                Dim newLine As String() = fileString.Split(",")

                If Me.ImportedTableView.Columns.Count = 0 AndAlso newLine.Count > 0 Then
                    For i As Integer = 0 To newLine.Count - 1
                        ImportedTableView.Columns.Add("Column" & (i + 1), "Column" & (i + 1))
                    Next
                End If

                ' Both grids receive the same cells in the same order; columns beyond the array's
                ' length stay empty, and values beyond ImportedTableView's columns are dropped.
                Me.ImportedTableView.Rows.Add(newLine.Take(ImportedTableView.Columns.Count).ToArray())
                Me.ColorSchemeTable.Rows.Add(newLine.Take(ImportedTableView.Columns.Count).ToArray())
            End If
        Next

        ImportedTableView.AutoResizeColumns()
        ColorSchemeTable.AutoResizeColumns()

        ' Stops before the blank new-entry row. Cells 2 to 4 hold R, G and B as text and convert
        ' implicitly to Integer. ColorSchemeTable's preview cells are painted by the same row
        ' index as the import grid's.
        For LineNum As Integer = 0 To ImportedTableView.Rows.Count - 2
            Dim R As Integer = ImportedTableView.Rows.Item(LineNum).Cells.Item(2).Value
            Dim G As Integer = ImportedTableView.Rows.Item(LineNum).Cells.Item(3).Value
            Dim B As Integer = ImportedTableView.Rows.Item(LineNum).Cells.Item(4).Value
            ImportedTableView.Rows.Item(LineNum).Cells.Item(8).Style.BackColor = Color.FromArgb(R, G, B)
            ColorSchemeTable.Rows.Item(LineNum).Cells.Item(8).Style.BackColor = Color.FromArgb(R, G, B)
        Next

        MsgBox("Color Table successfully imported")
    End Function

    ''' <summary>
    ''' Resets the labels to bare captions so parseColorTable's color-line check can tell which
    ''' settings the file supplied. Only the import grid is cleared, so imported rows are added
    ''' after any rows ColorSchemeTable already has. isImportedTable is set only when parsing
    ''' returns without throwing.
    ''' </summary>
    Private Sub Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import.Click

        If IO.File.Exists(FilePath.Text) Then
            Me.ImportedTableView.Rows.Clear()
            Label18.Text = "Product:"
            Label17.Text = "Units:"
            Label19.Text = "Scale:"
            Label16.Text = "Step:"
            Label15.Text = "Decimals:"
            Label7.Text = "Offset:"
            parseColorTable(FilePath.Text)
            isImportedTable = True
        Else
            MsgBox("Invalid File Path")
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, and the handler does not read Checked,
    ''' so the product list is rebuilt on every change. The product chosen from this list drives
    ''' Product_SelectedIndexChanged and returnUnit.
    ''' </summary>
    Private Sub GRL3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRL3.CheckedChanged
        Product.Items.Clear()
        Product.Items.Add("BR")
        Product.Items.Add("BV")
        Product.Items.Add("CC")
        Product.Items.Add("DOD")
        Product.Items.Add("DSD")
        Product.Items.Add("ET")
        Product.Items.Add("HCA")
        Product.Items.Add("KDP")
        Product.Items.Add("OHP")
        Product.Items.Add("SRV")
        Product.Items.Add("STP")
        Product.Items.Add("SW")
        Product.Items.Add("VIL")
        Product.Items.Add("ZDR")
    End Sub

    Private Sub GR2A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GR2A.CheckedChanged
        Product.Items.Clear()
        Product.Items.Add("BR")
        Product.Items.Add("RA")
        Product.Items.Add("SN")
        Product.Items.Add("IP")
        Product.Items.Add("BV")
        Product.Items.Add("CC")
        Product.Items.Add("ET")
        Product.Items.Add("HCAS")
        Product.Items.Add("KDP")
        Product.Items.Add("MEHS")
        Product.Items.Add("NROT")
        Product.Items.Add("PHI")
        Product.Items.Add("POSH")
        Product.Items.Add("SRV")
        Product.Items.Add("SW")
        Product.Items.Add("VIL")
        Product.Items.Add("VILD")
        Product.Items.Add("ZDR")
    End Sub

    Private Sub GRE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRE.CheckedChanged
        Product.Items.Clear()
        Product.Items.Add("2mt")
        Product.Items.Add("2md")
        Product.Items.Add("10mw")
        Product.Items.Add("300h")
        Product.Items.Add("300w")
        Product.Items.Add("500h")
        Product.Items.Add("500w")
        Product.Items.Add("700h")
        Product.Items.Add("700t")
        Product.Items.Add("700v")
        Product.Items.Add("700w")
        Product.Items.Add("850d")
        Product.Items.Add("850h")
        Product.Items.Add("850t")
        Product.Items.Add("850w")
        Product.Items.Add("br")
        Product.Items.Add("cats1")
        Product.Items.Add("ebwd")
        Product.Items.Add("ersh")
        Product.Items.Add("ip")
        Product.Items.Add("ir")
        Product.Items.Add("mehs")
        Product.Items.Add("mlcape")
        Product.Items.Add("mlcin")
        Product.Items.Add("mllcl")
        Product.Items.Add("mllfc")
        Product.Items.Add("mslp")
        Product.Items.Add("mucape")
        Product.Items.Add("mucin")
        Product.Items.Add("phail")
        Product.Items.Add("prob")
        Product.Items.Add("ptor")
        Product.Items.Add("ptype")
        Product.Items.Add("pwind")
        Product.Items.Add("pxhail")
        Product.Items.Add("pxtor")
        Product.Items.Add("pxwind")
        Product.Items.Add("ra")
        Product.Items.Add("rot")
        Product.Items.Add("sbcape")
        Product.Items.Add("sbcin")
        Product.Items.Add("scp")
        Product.Items.Add("sn")
        Product.Items.Add("snow3")
        Product.Items.Add("snow6")
        Product.Items.Add("snowd")
        Product.Items.Add("srh1")
        Product.Items.Add("stp")
        Product.Items.Add("svrh")
        Product.Items.Add("torh")
        Product.Items.Add("uphl")
        Product.Items.Add("vis")
        Product.Items.Add("wv")
        Product.Items.Add("zr")
    End Sub

    ''' <summary>
    ''' Fills Unit with the units offered for the selected product. Unit is sorted, so the choices
    ''' appear alphabetically, not in the order they are added. Products with no branch, and the
    ''' cats1 group whose branch is empty, leave Unit empty, so Unit.SelectedItem stays Nothing.
    ''' </summary>
    Private Sub Product_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Product.SelectedIndexChanged
        Unit.Items.Clear()
        If Product.SelectedItem = "BR" Or Product.SelectedItem = "br" Or Product.SelectedItem = "RA" Or Product.SelectedItem = "SN" Or Product.SelectedItem = "IP" Or Product.SelectedItem = "zr" Or Product.SelectedItem = "ir" Or Product.SelectedItem = "ip" Or Product.SelectedItem = "ra" Or Product.SelectedItem = "sn" Then
            Unit.Items.Add("dBZ")

        ElseIf Product.SelectedItem = "BV" Or Product.SelectedItem = "10mw" Or Product.SelectedItem = "300w" Or
            Product.SelectedItem = "500w" Or Product.SelectedItem = "700w" Or Product.SelectedItem = "850w" Or Product.SelectedItem = "ebwd" Then
            Unit.Items.Add("M/S")
            Unit.Items.Add("MPH")
            Unit.Items.Add("KTS")
            Unit.Items.Add("KM/H")

        ElseIf Product.SelectedItem = "CC" Then
            Unit.Items.Add("%")

        ElseIf Product.SelectedItem = "DOD" Or Product.SelectedItem = "DSD" Or
        Product.SelectedItem = "snow3" Or Product.SelectedItem = "snow6" Or Product.SelectedItem = "snowd" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")

        ElseIf Product.SelectedItem = "ET" Then
            Unit.Items.Add("KFT")
            Unit.Items.Add("MI")
            Unit.Items.Add("KM")
            Unit.Items.Add("NM")

        ElseIf Product.SelectedItem = "HCA" Then
            Unit.Items.Add("TYPE")

        ElseIf Product.SelectedItem = "KDP" Then
            Unit.Items.Add("°/KM")
            Unit.Items.Add("°/MI")
            Unit.Items.Add("°/NM")

        ElseIf Product.SelectedItem = "OHP" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")

        ElseIf Product.SelectedItem = "SRV" Then
            Unit.Items.Add("M/S")
            Unit.Items.Add("MPH")
            Unit.Items.Add("KTS")
            Unit.Items.Add("KM/H")

        ElseIf Product.SelectedItem = "STP" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")

        ElseIf Product.SelectedItem = "SW" Then
            Unit.Items.Add("M/S")
            Unit.Items.Add("MPH")
            Unit.Items.Add("KTS")
            Unit.Items.Add("KM/H")

        ElseIf Product.SelectedItem = "VIL" Then
            Unit.Items.Add("kg/m2")

        ElseIf Product.SelectedItem = "ZDR" Then
            Unit.Items.Add("DB")

        ElseIf Product.SelectedItem = "HCAS" Then
            Unit.Items.Add("TYPE")

        ElseIf Product.SelectedItem = "MEHS" Or Product.SelectedItem = "mehs" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")

        ElseIf Product.SelectedItem = "NROT" Then
            Unit.Items.Add("NROT")

        ElseIf Product.SelectedItem = "PHI" Then
            Unit.Items.Add("DEG")

        ElseIf Product.SelectedItem = "POSH" Then
            Unit.Items.Add("%")

        ElseIf Product.SelectedItem = "VILD" Then
            Unit.Items.Add("kg/m3")

        ElseIf Product.SelectedItem = "2mt" Or Product.SelectedItem = "2md" Or Product.SelectedItem = "700t" Or
            Product.SelectedItem = "850t" Or Product.SelectedItem = "850d" Then
            Unit.Items.Add("°F")
            Unit.Items.Add("°C")
            Unit.Items.Add("K")

        ElseIf Product.SelectedItem = "300h" Or Product.SelectedItem = "500h" Or Product.SelectedItem = "700h" Or
            Product.SelectedItem = "850h" Or Product.SelectedItem = "mllcl" Or Product.SelectedItem = "mllfc" Then
            Unit.Items.Add("m")
            Unit.Items.Add("ft")

        ElseIf Product.SelectedItem = "700v" Then
            Unit.Items.Add("ub/s")

        ElseIf Product.SelectedItem = "ersh" Or Product.SelectedItem = "srh1" Or Product.SelectedItem = "uphl" Then
            Unit.Items.Add("m2/s2")

        ElseIf Product.SelectedItem = "mlcape" Or Product.SelectedItem = "mucape" Or Product.SelectedItem = "sbcape" Or
            Product.SelectedItem = "mlcin" Or Product.SelectedItem = "mucin" Or Product.SelectedItem = "sbcin" Then
            Unit.Items.Add("J/kg")

        ElseIf Product.SelectedItem = "mslp" Then
            Unit.Items.Add("mb")
            Unit.Items.Add("in/Hg")

        ElseIf Product.SelectedItem = "prob" Then
            Unit.Items.Add("%")

        ElseIf Product.SelectedItem = "cats1" Or Product.SelectedItem = "phail" Or Product.SelectedItem = "ptor" Or Product.SelectedItem = "ptype" Or Product.SelectedItem = "pwind" Or Product.SelectedItem = "pxhail" Or Product.SelectedItem = "pxtor" Or Product.SelectedItem = "pxwind" Then

        ElseIf Product.SelectedItem = "rot" Then
            Unit.Items.Add("1/ks")

        ElseIf Product.SelectedItem = "scp" Or Product.SelectedItem = "stp" Or Product.SelectedItem = "svrh" Or Product.SelectedItem = "torh" Then
            Unit.Items.Add("risk")

        ElseIf Product.SelectedItem = "vis" Or Product.SelectedItem = "wv" Then
            Unit.Items.Add("256")

        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the text from the current grid and settings; returnUnit first sets Scale and
    ''' Offset from the chosen Product and Unit.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        returnUnit()
        Me.PalFile.Text = returnPalFile()
    End Sub

    ''' <summary>
    ''' Saves the text box as it stands, hand edits included, so the table must be generated first.
    ''' An existing file is overwritten, encoded as UTF-8 without a byte order mark.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim savePalette As New SaveFileDialog()
        savePalette.InitialDirectory = "C:\Program Files (x86)\GRLevelX\"
        savePalette.DefaultExt = "*.pal"
        savePalette.Filter = "Color Palette Files|*.pal"

        If savePalette.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)
            Dim myFile As New System.IO.StreamWriter(savePalette.FileName, False, utf8WithoutBom)
            myFile.Write(Me.PalFile.Text)
            myFile.Close()
            MsgBox("Color Palette saved to " + savePalette.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Opens the system color dialog on the current swatch color. On OK the picked color goes into
    ''' R, G and B, whose ValueChanged handler repaints the swatch as well.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim colorPickerDialog As New ColorDialog()
        colorPickerDialog.Color = RGBA_preview.BackColor
        If colorPickerDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RGBA_preview.BackColor = colorPickerDialog.Color
            R.Value = colorPickerDialog.Color.R
            G.Value = colorPickerDialog.Color.G
            B.Value = colorPickerDialog.Color.B
        End If

    End Sub

    ''' <summary>
    ''' Same as Button3_Click for the second triple and its swatch.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim colorPickerDialog As New ColorDialog()
        colorPickerDialog.Color = RGBA2_preview.BackColor
        If colorPickerDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RGBA2_preview.BackColor = colorPickerDialog.Color
            R2.Value = colorPickerDialog.Color.R
            G2.Value = colorPickerDialog.Color.G
            B2.Value = colorPickerDialog.Color.B
        End If

    End Sub

End Class
