' Lets an operator measure and correct how far printing lands off target on a pre-printed slip,
' store that correction in the first row of the steel table, and check it on screen and with test
' prints. The correction is kept in x11 and y11 in tenths of a millimetre around the bases 990 and
' 240. X12 and Y12 count the adjustment clicks, moving the opposite way, and all_x and all_y hold
' the millimetre shift used to draw the full sample slip. Whether Button6 is enabled selects the
' preview: disabled means the single-mark view drawn by 表示1, enabled means the full-slip view
' drawn by 表示2. Load reads the stored correction, the four ズレ buttons adjust it, 保存ボタン writes it
' back through d1_steel, and both PrintDocument handlers print from x11 and y11.
Imports System.Data.OleDb

Public Class 伝票プレピュー


    Dim all_x2 As Double 'Publicやめた'
    Dim all_y2 As Double

    ''' <summary>
    ''' x11 and y11 hold the test-print position in tenths of a millimetre. Subtracting 990 and 240
    ''' gives the correction, so x11 = 1005 means +15 tenths, that is 1.5 mm.
    ''' </summary>
    Dim x11 As Double = 0
    Dim y11 As Double = 0

    ''' <summary>
    ''' X12 and Y12 count clicks since the last reset, in tenths of a millimetre. Every ズレ click
    ''' moves them opposite to x11 and y11, and 表示1 places the black preview circle from them.
    ''' </summary>
    Dim X12 As Double = 0
    Dim Y12 As Double = 0


    ''' <summary>
    ''' x_z and Y_z are the correction in millimetres as stored in the x座標 and y座標 columns of the
    ''' first steel row.
    ''' </summary>
    Dim x_z As Double = 0
    Dim Y_z As Double = 0


    ''' <summary>
    ''' Rows(0) below needs the steel table to hold at least one row, otherwise loading the form
    ''' fails here.
    ''' </summary>
    Private Sub 伝票プレピュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'このプログラムは印刷ずれ補正用プログラムである。

        d1_steel.Fill(DataSet11, "steel")
        ' Save, single-mark test print and full-slip test print stay disabled until a mode button
        ' enables them.
        Me.保存ボタン.Enabled = False
        Me.Button4.Enabled = False
        Me.Button6.Enabled = False

        ' Image.FromFile resolves denpyo.jpg against the current working directory and keeps the
        ' file open until the image is disposed. That is why each redraw disposes the old image
        ' before loading it again.
        PictureBox1.Image = Image.FromFile("denpyo.jpg")

        Me.BindingContext(DataSet11, "steel").Position() = 0
        x_z = DataSet11.steel.Rows(0)("x座標")
        Y_z = DataSet11.steel.Rows(0)("y座標")

        ' The full-slip preview starts at the saved correction, in millimetres.
        all_x = x_z
        all_y = Y_z

        ' x11 starts at 0, so this gives 990 + x_z*10. A stored 1.5 mm gives 1005, which
        ' PrintDocument3 prints at 100.5 mm.
        x11 = x11 + 990 + x_z * 10
        y11 = y11 + 240 + Y_z * 10

        ' Text3 and Text4 show the correction in tenths of a millimetre, the same figure later
        ' shown as x11 - 990.
        Me.Text3.Text = x_z * 10
        Me.Text4.Text = Y_z * 10

    End Sub

    ''' <summary>
    ''' Prints the single mark at the current x11/y11, then restores the start view: reference
    ''' circle, red pointer arrow and zeroed counters. x11 and y11 keep the correction.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        '印刷のテストをして、当該位置に印字する'
        PrintDocument3.Print()

        ' Reloading gives a clean copy of the slip image, so the new marks are not drawn over
        ' earlier ones.
        PictureBox1.Image.Dispose()
        PictureBox1.Image = Image.FromFile("denpyo.jpg")
        Dim g As Graphics = Graphics.FromImage(PictureBox1.Image) '伝票用紙'
        ' Millimetre page units make the DrawString coordinates millimetres, the same unit the
        ' print handlers use.
        g.PageUnit = GraphicsUnit.Millimeter

        g.DrawString("○", New Font("ＭＳ 明朝", 18), Brushes.Black, 95.5, 24)
        g.DrawString("←", New Font("ＭＳ 明朝", 54), Brushes.Red, 101.5, 18)


        ' Reassigning the same image makes the PictureBox repaint with the strokes just drawn into
        ' the bitmap.
        PictureBox1.Image = PictureBox1.Image
        g.Dispose()

        Me.Text3.Text = x11 - 990
        Me.Text4.Text = y11 - 240


        X12 = 0
        Y12 = 0
        TextBox1.Text = X12
        TextBox2.Text = Y12


    End Sub

    ''' <summary>
    ''' Prints only the circle, at x11/10, y11/10 mm. With no correction that is (99.0, 24.0), and
    ''' each ズレ click moves it 0.1 mm. e.Graphics belongs to the print job, so unlike the bitmap
    ''' Graphics elsewhere it is not disposed here.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        Dim g As Graphics
        g = e.Graphics
        g.PageUnit = GraphicsUnit.Millimeter
        '保存した情報をもとに当該位置にプリントする'
        g.DrawString("○", New Font("ＭＳ 明朝", 18), Brushes.Black, x11 / 10, y11 / 10)


    End Sub

    ''' <summary>
    ''' Switches to single-mark mode. Disabling Button6 makes the ズレ handlers call 表示1, and Button4
    ''' becomes the test print. x11 and y11 are left alone, so earlier adjustments still apply.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        all_x2 = 0
        all_y2 = 0

        X12 = 0
        Y12 = 0

        PictureBox1.Image.Dispose()
        PictureBox1.Image = Image.FromFile("denpyo.jpg")
        Dim g As Graphics = Graphics.FromImage(PictureBox1.Image) '伝票用紙'
        g.PageUnit = GraphicsUnit.Millimeter

        g.DrawString("○", New Font("ＭＳ 明朝", 18), Brushes.Black, 95.5, 24)
        g.DrawString("←", New Font("ＭＳ 明朝", 54), Brushes.Red, 101.5, 18)


        PictureBox1.Image = PictureBox1.Image
        g.Dispose()
        Button3.Enabled = True
        Me.Button4.Enabled = True
        Me.Button6.Enabled = False
    End Sub

    ''' <summary>
    ''' Each click moves the printed mark down 0.1 mm while Y12 and the preview move up. For
    ''' example, three clicks from the base give y11 = 243 and Y12 = -3: the preview circle sits at
    ''' 23.7 mm and the printed one at 24.3 mm.
    ''' </summary>
    Private Sub ズレ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ズレ1.Click

        Y12 -= 1
        y11 += 1

        ' In full-slip mode the image is reloaded here because 表示2 draws onto whatever image is
        ' current. 表示1 reloads the image itself.
        If Me.Button6.Enabled = True Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Image.FromFile("denpyo.jpg")
            all_x = all_x
            ' In full-slip mode the preview shift follows Y12's direction, 0.1 mm per click.
            all_y -= 0.1
            表示2()
        Else
            表示1()
        End If

        TextBox2.Text = Y12


    End Sub


    ''' <summary>
    ''' Mirrors ズレ1 on the horizontal axis: X12 and the preview move right by one tenth, x11 moves
    ''' left by one tenth, and in full-slip mode all_x grows by 0.1 mm.
    ''' </summary>
    Private Sub ズレ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ズレ2.Click

        X12 += 1
        x11 -= 1
        If Me.Button6.Enabled = True Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Image.FromFile("denpyo.jpg")
            all_x += 0.1
            all_y = all_y
            表示2()
        Else
            表示1()
        End If

        TextBox1.Text = X12

    End Sub

    ''' <summary>
    ''' Opposite of ズレ1: Y12 and the preview move down, the printed mark moves up one tenth, and
    ''' all_y grows by 0.1 mm.
    ''' </summary>
    Private Sub ズレ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ズレ3.Click

        Y12 += 1
        y11 -= 1

        If Me.Button6.Enabled = True Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Image.FromFile("denpyo.jpg")
            all_x = all_x
            all_y += 0.1
            表示2()
        Else
            表示1()
        End If

        TextBox2.Text = Y12
    End Sub

    ''' <summary>
    ''' Opposite of ズレ2: X12 and the preview move left, the printed mark moves right one tenth, and
    ''' all_x shrinks by 0.1 mm.
    ''' </summary>
    Private Sub ズレ4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ズレ4.Click

        X12 -= 1
        x11 += 1

        If Me.Button6.Enabled = True Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Image.FromFile("denpyo.jpg")
            all_x -= 0.1
            all_y = all_y
            表示2()
        Else
            表示1()
        End If

        TextBox1.Text = X12

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ズレ1.Enabled = True
        ズレ2.Enabled = True
        ズレ3.Enabled = True
        ズレ4.Enabled = True
        保存ボタン.Enabled = True

        ' Paints the arrow again in white on the current image, without reloading, so only the red
        ' arrow disappears. The font, size and position must match the red drawing exactly, or
        ' part of it stays visible.
        Dim g As Graphics = Graphics.FromImage(PictureBox1.Image) '伝票用紙'
        g.PageUnit = GraphicsUnit.Millimeter
        g.DrawString("←", New Font("ＭＳ 明朝", 54), Brushes.White, 101.5, 18)

        PictureBox1.Image = PictureBox1.Image
        g.Dispose()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button3.Enabled = False
        ズレ1.Enabled = False
        ズレ2.Enabled = False
        ズレ3.Enabled = False
        ズレ4.Enabled = False
    End Sub

    ''' <summary>
    ''' On Yes, converts x11/y11 back to millimetres, writes them into the first steel row and sends
    ''' the change through d1_steel. It then switches to full-slip mode with adjustment locked until
    ''' Button3 is pressed.
    ''' </summary>
    Private Sub 保存ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ボタン.Click
        Dim result As DialogResult = _
        MessageBox.Show(Me, _
    "保存してよろしいですか？", "保存画面", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
    MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)

        If result = System.Windows.Forms.DialogResult.Yes Then

            ' (990 - x11)/10 * -1 equals (x11 - 990)/10. For example, x11 = 1005 stores 1.5 and
            ' x11 = 985 stores -0.5.
            x_z = (990 - x11) / 10 * -1
            Y_z = (240 - y11) / 10 * -1

            Me.Text3.Text = x11 - 990
            Me.Text4.Text = y11 - 240

            Me.BindingContext(DataSet11, "steel").Position() = 0
            DataSet11.steel.Rows(0)("x座標") = x_z
            DataSet11.steel.Rows(0)("y座標") = Y_z
            ' EndCurrentEdit commits any pending edit of the bound row before Update reads the
            ' table.
            Me.BindingContext(DataSet11, "steel").EndCurrentEdit()
            Me.BindingContext(DataSet11, "steel").Position() = 0
            ' Update runs the adapter's update command for changed rows of the steel table, so
            ' d1_steel must have one configured.
            d1_steel.Update(DataSet11, "steel")


            TextBox1.Text = ""
            TextBox2.Text = ""
            保存ボタン.Enabled = False

            ' This tests the mode before Button6 is enabled below. Saving from full-slip mode
            ' redraws the slip at the current all_x/all_y. Saving from single-mark mode restores
            ' the reference view and zeroes the counters.
            If Me.Button6.Enabled = True Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile("denpyo.jpg")
                表示2()
            Else

                PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile("denpyo.jpg")
                Dim g As Graphics = Graphics.FromImage(PictureBox1.Image) '伝票用紙'
                g.PageUnit = GraphicsUnit.Millimeter

                g.DrawString("○", New Font("ＭＳ 明朝", 18), Brushes.Black, 95.5, 24)
                g.DrawString("←", New Font("ＭＳ 明朝", 54), Brushes.Red, 101.5, 18)


                PictureBox1.Image = PictureBox1.Image
                g.Dispose()

                X12 = 0
                Y12 = 0
                TextBox1.Text = X12
                TextBox2.Text = Y12
            End If
            ' Every successful save ends in full-slip mode, with the ズレ buttons disabled until
            ' Button3 enables them again.
            Button3.Enabled = True

            Me.Button4.Enabled = False
            Me.Button6.Enabled = True

            ズレ1.Enabled = False
            ズレ2.Enabled = False
            ズレ3.Enabled = False
            ズレ4.Enabled = False

        End If
    End Sub

    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Redraws the single-mark preview on a fresh image. The gray circle stays at the reference
    ''' (95.5, 24) mm, and the black one is offset by X12 and Y12 in tenths: X12 = 5, Y12 = -2 puts
    ''' it at (96.0, 23.8).
    ''' </summary>
    Private Sub 表示1()
        PictureBox1.Image.Dispose()
        PictureBox1.Image = Image.FromFile("denpyo.jpg")
        Dim g As Graphics = Graphics.FromImage(PictureBox1.Image) '伝票用紙'
        g.PageUnit = GraphicsUnit.Millimeter

        g.DrawString("○", New Font("ＭＳ 明朝", 18), Brushes.Black, X12 / 10 + 95.5, Y12 / 10 + 24)
        g.DrawString("○", New Font("ＭＳ 明朝", 18), Brushes.Gray, 95.5, 24)

        PictureBox1.Image = PictureBox1.Image
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a fixed sample slip onto the current image, every item shifted by all_x, all_y mm. It
    ''' does not reload the image, so callers must reload first or the strokes pile up. Item rows
    ''' use the column offsets x0 to x4, the digit pitch x3_pit and the row spacing y1.
    ''' </summary>
    Private Sub 表示2()
        Dim g As Graphics
        Dim moji_n As Integer
        Dim moji_s As Integer
        Dim moji_k As Integer


        Dim str_n As String
        Dim str_s As String
        Dim str_k As String

        g = Graphics.FromImage(PictureBox1.Image)
        g.PageUnit = GraphicsUnit.Millimeter

        ' Fixed sample header fields, placed directly from the shift plus constant millimetre
        ' offsets.
        g.DrawString("18", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 69, all_y + 9)
        g.DrawString("12", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 81, all_y + 9)
        g.DrawString("28", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 93, all_y + 9)
        g.DrawString("12345", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 162, all_y + 8.5)

        g.DrawString("見本市本町１条１丁目1-1", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 125, all_y + 17)
        g.DrawString("Tel 0123-45-6789", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 130, all_y + 23)
        g.DrawString("Fax 0123-45-6780", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 130, all_y + 27)


        ' Right-aligns the label in a 30-byte field. Shift-JIS counts full-width characters as two
        ' bytes, so this five-character label counts 10 and gets 20 leading spaces.
        str_k = "延長保育分"
        moji_k = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(str_k)
        moji_k = 30 - moji_k
        g.DrawString(Space(moji_k) & str_k, New Font("ＭＳ 明朝", 13), Brushes.Black, all_x + 25, all_y + 22)


        ' Same 30-byte right alignment as above, drawn in a larger font.
        str_n = "太陽幼稚園"
        moji_n = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(str_n)
        moji_n = 30 - moji_n
        g.DrawString(Space(moji_n) & str_n, New Font("ＭＳ 明朝", 16), Brushes.Black, all_x + 5, all_y + 29)
        g.DrawString("山田商店", New Font("ＭＳ 明朝", 20), Brushes.Black, all_x + 135, all_y + 32)


        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 0)


        ' Right(..., 7) pads to seven characters, so "12" becomes five spaces then "12" and
        ' numbers line up on their right edge.
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0)

        str_s = "        "
        ' Pads the amount to eight characters, "    3576". The loop then draws them one at a time
        ' x3_pit apart, so each digit falls in its own fixed column whatever the glyph widths.
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0)
        Next


        ' Only the first item row carries this status label.
        g.DrawString("配達済", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + x4, all_y + y0)

        ' Rows 1 to 6 repeat the row-0 layout, with row n at y0 + y1*n.
        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 1)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 1)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 1)
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 1)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 2)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 2)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 2)
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 2)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 3)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 3)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 3)
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 3)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 4)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 4)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 4)
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 4)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 5)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 5)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 5)
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 5)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 6)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 6)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 6)
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 6)
        Next

        ' Row 7 holds the total, using the same digit columns as the amounts above it.
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "25032", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 7)
        Next

        ' Repaints the control, then releases the bitmap Graphics.
        PictureBox1.Image = PictureBox1.Image
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Enters full-slip mode without printing. It resets the preview shift to (1.1, 0) mm, zeroes
    ''' the counters and redraws the slip. x11 and y11 are unchanged, so the printed correction
    ''' stays.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        all_x = 1.1
        all_y = 0

        Y12 = 0
        X12 = 0
        TextBox1.Text = 0
        TextBox2.Text = 0


        PictureBox1.Image.Dispose()
        PictureBox1.Image = Image.FromFile("denpyo.jpg")

        表示2()

        Button3.Enabled = True
        Me.Button4.Enabled = False
        Me.Button6.Enabled = True
    End Sub

    ''' <summary>
    ''' Prints the full sample slip through PrintDocument4, then resets the preview the same way
    ''' Button5 does.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '印刷のテストをして、当該位置に印字する'
        PrintDocument4.Print()

        PictureBox1.Image.Dispose()
        PictureBox1.Image = Image.FromFile("denpyo.jpg")

        ' PrintDocument4_PrintPage overwrites all_x and all_y with the print shift, so they are
        ' set back here after Print returns. Without these lines the preview would stay at the
        ' print shift.
        all_x = 1.1
        all_y = 0

        Y12 = 0
        X12 = 0
        TextBox1.Text = 0
        TextBox2.Text = 0
        表示2()

        Me.Text3.Text = x11 - 990
        Me.Text4.Text = y11 - 240


    End Sub

    ''' <summary>
    ''' Prints the sample slip shifted by the current correction. Several coordinates differ from
    ''' 表示2's, for instance the three header numbers at 79/92/105 instead of 69/81/93, so a layout
    ''' change must be made in both methods.
    ''' </summary>
    Private Sub PrintDocument4_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        Dim g As Graphics
        g = e.Graphics
        g.PageUnit = GraphicsUnit.Millimeter
        ' The shift becomes (x11 - 990)/10 and (y11 - 240)/10 mm; x11 = 1005 gives 1.5. These are
        ' the shared fields 表示2 also reads.
        all_x = (990 - x11) / 10 * -1
        all_y = (240 - y11) / 10 * -1

        '保存した情報をもとに当該位置にプリントする'

        Dim moji_n As Integer
        Dim moji_s As Integer
        Dim moji_k As Integer


        Dim str_n As String
        Dim str_s As String

        Dim str_k As String


        ' Header fields for print; some vertical offsets are one millimetre higher than in the
        ' preview.
        g.DrawString("18", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 79, all_y + 9)
        g.DrawString("12", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 92, all_y + 9)
        g.DrawString("28", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 105, all_y + 9)
        g.DrawString("12345", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 162, all_y + 7.5)


        g.DrawString("見本市本町１条１丁目1-1", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 125, all_y + 16)
        g.DrawString("Tel 0123-45-6789", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 130, all_y + 22)
        g.DrawString("Fax 0123-45-6780", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 130, all_y + 26)


        str_k = "延長保育分"
        ' Same 30-byte Shift-JIS right alignment as in 表示2: the five full-width characters count
        ' 10 bytes, leaving 20 spaces.
        moji_k = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(str_k)
        moji_k = 30 - moji_k
        g.DrawString(Space(moji_k) & str_k, New Font("ＭＳ 明朝", 13), Brushes.Black, all_x + 25, all_y + 22)


        str_n = "太陽幼稚園"
        moji_n = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(str_n)
        moji_n = 30 - moji_n
        g.DrawString(Space(moji_n) & str_n, New Font("ＭＳ 明朝", 16), Brushes.Black, all_x + 5, all_y + 29)
        g.DrawString("山田商店", New Font("ＭＳ 明朝", 20), Brushes.Black, all_x + 135, all_y + 31)


        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 0)

        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0)

        ' Eight-character padding drawn digit by digit at x3_pit, as in the preview, so amounts
        ' and the total share columns.
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0)
        Next

        g.DrawString("配達済", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + x4, all_y + y0)


        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 1)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 1)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 1)

        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 1)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 2)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 2)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 2)

        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 2)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 3)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 3)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 3)

        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 3)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 4)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 4)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 4)

        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 4)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 5)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 5)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 5)

        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 5)
        Next

        g.DrawString("ＱＰマヨネーズ500G", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * 6)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "12", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * 6)
        g.DrawString(Microsoft.VisualBasic.Right("          " & "298", 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * 6)

        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "3576", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 6)
        Next

        ' The total goes on row 7, one row spacing below the last item.
        str_s = "        "
        str_s = Microsoft.VisualBasic.Right(str_s & "25032", 8)
        For moji_s = 1 To 8
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y0 + y1 * 7)
        Next

    End Sub
End Class
