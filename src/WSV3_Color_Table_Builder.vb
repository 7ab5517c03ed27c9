' Builds color table lines from the two color groups and the point value, keeps them as rows in
' the grid, and on Finish writes the table name and every row into Preview.PalFile before showing
' Preview. A color can come from the spin boxes, from a ColorDialog, or from a timer that reads
' the screen pixel under the cursor every 2000 ms while its button is toggled on. The second color
' group is enabled only while Smoothing is checked, and only then do rows carry two colors.
Public Class WSV3_Color_Table_Builder

    Private RGBA_String As String
    Private RGBA2_String As String

    Private Sub RGBA_ValueChanged(sender As Object, e As EventArgs) Handles R.ValueChanged, G.ValueChanged, B.ValueChanged, A.ValueChanged
        ' The three-argument FromArgb gives an opaque color, so A only affects the line text and
        ' never this preview.
        RGBA_preview.BackColor = Color.FromArgb(R.Value, G.Value, B.Value)

    End Sub

    Private Sub RGBA2_ValueChanged(sender As Object, e As EventArgs) Handles R2.ValueChanged, G2.ValueChanged, B2.ValueChanged, A2.ValueChanged
        RGBA2_preview.BackColor = Color.FromArgb(R2.Value, G2.Value, B2.Value)
    End Sub


    ''' <summary>
    ''' With Smoothing off and color 255,0,0,255 the row text is "255,0,0,255|" plus the value; with
    ''' Smoothing on and a second color 0,0,255,255 it becomes "255,0,0,255;0,0,255,255|" plus the
    ''' value and a closing "|".
    ''' </summary>
    Private Sub Add_Click(sender As Object, e As EventArgs) Handles Add.Click
        Dim RGBA_String As String = R.Value & "," & G.Value & "," & B.Value & "," & A.Value
        Dim RGBA2_String As String = R2.Value & "," & G2.Value & "," & B2.Value & "," & A2.Value
        Try
            If Not Smoothing.Checked Then
                DataGridView1.Rows.Add(RGBA_String & "|" & Value.Value)
            Else
                DataGridView1.Rows.Add(RGBA_String & ";" & RGBA2_String & "|" & Value.Value & "|")
            End If

            ' The grid's empty new-row entry stays last, so the row just added is second from the
            ' end; its preview cell shows only the first color.
            DataGridView1.Rows(DataGridView1.RowCount - 2).Cells("ColorPreview").Style.BackColor = Color.FromArgb(R.Value, G.Value, B.Value)
            ' Raising Minimum to the value just used stops any later line from taking a lower
            ' point value.
            Value.Minimum = Value.Value

        Catch ex As Exception
            MsgBox("ERROR: Unable to create line, required values missing. Please try again.")
        End Try

    End Sub

    Private Sub Color_Table_Builder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TopMost = False
    End Sub

    Private Sub Publish_Click(sender As Object, e As EventArgs) Handles Publish.Click
        returnPalFile()
    End Sub

    ''' <summary>
    ''' Appends to whatever PalFile already holds: first the table name, then each real row on its
    ''' own line, its cells joined by spaces with the last space cut off.
    ''' </summary>
    Public Sub returnPalFile()
        Try
            Preview.PalFile.AppendText(FileName.Text)

            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    Dim rowString As String = String.Empty
                    For i As Integer = 0 To row.Cells.Count - 1
                        rowString &= row.Cells(i).Value & " "
                    Next
                    Preview.PalFile.AppendText(vbNewLine & rowString.Remove(rowString.Length - 1, 1))
                End If
            Next

            Preview.Show()
        Catch ex As Exception
            MsgBox("An error has occurred while generating the palate file", MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub RGBA_Cursor_Click(sender As Object, e As EventArgs) Handles RGBA_Cursor.Click
        ' The button caption is the on/off state, so changing either caption text breaks the
        ' toggle; pressing Space clicks the focused button, which stops sampling and keeps the
        ' last color read.
        If RGBA_Cursor.Text = "Get from Cursor" Then
            RGBA_timer.Start()
            RGBA_Cursor.Text = "Press Space Bar"
        Else
            RGBA_timer.Stop()
            RGBA_Cursor.Text = "Get from Cursor"
        End If
    End Sub
    Private Sub RGBA2_Cursor_Click(sender As Object, e As EventArgs) Handles RGBA2_Cursor.Click

        If RGBA2_Cursor.Text = "Get from Cursor" Then
            RGBA2_timer.Start()
            RGBA2_Cursor.Text = "Press Space Bar"
        Else
            RGBA2_timer.Stop()
            RGBA2_Cursor.Text = "Get from Cursor"
        End If
    End Sub


    ''' <summary>
    ''' Captures only the screen that contains point (0,0); on failure it shows a message and
    ''' returns Nothing.
    ''' </summary>
    Public Function MakeScreenShot() As Bitmap
        Try
            Dim bounds As Rectangle = Screen.GetBounds(Point.Empty)
            Dim bmpScreen As New Bitmap(bounds.Width, bounds.Height)

            Using g As Graphics = Graphics.FromImage(bmpScreen)
                g.CopyFromScreen(Point.Empty, Point.Empty, bounds.Size)
            End Using

            Return bmpScreen
        Catch ex As Exception
            MsgBox("Error capturing color. Please try again.")

        End Try
    End Function


    Private Sub RGBA_timer_Tick(sender As Object, e As EventArgs) Handles RGBA_timer.Tick
        Try
            Using screenCapture As Bitmap = MakeScreenShot()

                Dim cursorPos As Point = Cursor.Position

                ' A cursor outside the captured screen, or a Nothing bitmap, makes this throw, which
                ' lands in the catch below.
                Dim pixel As Color = screenCapture.GetPixel(cursorPos.X, cursorPos.Y)

                R.Value = pixel.R
                G.Value = pixel.G
                B.Value = pixel.B
            End Using
        Catch ex As Exception
            ' Any capture or read failure resets the channels to 0, so the group shows black;
            ' alpha is left unchanged.
            R.Value = 0
            G.Value = 0
            B.Value = 0
        End Try
    End Sub

    Private Sub RGBA2_timer_Tick(sender As Object, e As EventArgs) Handles RGBA2_timer.Tick
        Try
            Using screenCapture As Bitmap = MakeScreenShot()

                Dim cursorPos As Point = Cursor.Position

                Dim pixel As Color = screenCapture.GetPixel(cursorPos.X, cursorPos.Y)

                R2.Value = pixel.R
                G2.Value = pixel.G
                B2.Value = pixel.B
            End Using
        Catch ex As Exception
            R2.Value = 0
            G2.Value = 0
            B2.Value = 0
        End Try
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub Smoothing_CheckedChanged(sender As Object, e As EventArgs) Handles Smoothing.CheckedChanged
        ' Enabling the second group is all this does; Add reads Smoothing itself to pick the row
        ' format.
        If Smoothing.Checked = True Then
            RGBA2.Enabled = True

        Else
            RGBA2.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim set_color As New ColorDialog

        ' Seeding the dialog with the current preview lets Cancel leave the color as it was;
        ' setting R2, G2 and B2 also fires RGBA2_ValueChanged, while A2 is never changed here.
        set_color.Color = RGBA2_preview.BackColor
        If set_color.ShowDialog() = DialogResult.OK Then
            RGBA2_preview.BackColor = set_color.Color
            R2.Value = set_color.Color.R
            G2.Value = set_color.Color.G
            B2.Value = set_color.Color.B
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim set_color As New ColorDialog

        ' Same as the second group's picker, but for the first color; A keeps its current value.
        set_color.Color = RGBA_preview.BackColor
        If set_color.ShowDialog() = DialogResult.OK Then
            RGBA_preview.BackColor = set_color.Color
            R.Value = set_color.Color.R
            G.Value = set_color.Color.G
            B.Value = set_color.Color.B
        End If
    End Sub
End Class
