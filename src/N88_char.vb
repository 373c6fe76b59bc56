''' <summary>
''' Converts lists of 16-bit words into bitmaps in two ways: a sized image, whose first two words
''' are its width and height in pixels followed by packed bit rows, and a fixed 16x16 pattern taken
''' from sixteen text boxes. Words come from typing or from text files and are parsed in the radix
''' chosen by the decimal and hexadecimal radio buttons, so a file must be read back under the same
''' setting it was written with. Typing, loading and drawing share the word array D and the entry
''' count Cnt, and the width and height must be in place before the image can be drawn. Each word is
''' split into its low byte and then its high byte, and bits are read from the most significant
''' down, giving pixels from left to right. Each picture box owns a bitmap and a Graphics object
''' over it, and both are rebuilt whenever the image is resized.
''' </summary>
Public Class N88_char
    Dim Ldir As String
    ''' <summary>
    ''' Folder of the last saved PNG; once it is set, both dialogs start there.
    ''' </summary>
    Dim Sdir As String
    ''' <summary>
    ''' Words of the sized image in list order: index 0 is the width, 1 the height, then the packed
    ''' pixel data. It is reallocated once the height is known.
    ''' </summary>
    Dim D() As Integer
    ''' <summary>
    ''' Number of words taken so far; it is also the index where the next typed word is stored, so D
    ''' and the list box stay aligned.
    ''' </summary>
    Dim Cnt As Integer = 0
    ''' <summary>
    ''' Drawing surfaces over Bm and Bp; each must be disposed and recreated together with its
    ''' bitmap.
    ''' </summary>
    Dim Gr, Gp As Graphics
    ''' <summary>
    ''' Bm backs picConv, which shows the sized image, and Bp backs picPattern, which shows the
    ''' 16x16 pattern.
    ''' </summary>
    Dim Bm, Bp As Bitmap
    '
    ' ＊画像の取り込みを行う
    '
    Private Sub N88_char_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        '   オブジェクト初期値設定
        '
        With picConv
            ' The bitmaps start at the controls' design size. The sized image is rebuilt at its
            ' real size on load or draw, but the pattern bitmap keeps this size, so picPattern
            ' must be at least 16 pixels each way for SetPixel in the pattern draw to stay in
            ' range.
            Bm = New Bitmap(.Width, .Height)
            .Image = Bm
            Gr = Graphics.FromImage(.Image)
        End With
        With picPattern
            Bp = New Bitmap(.Width, .Height)
            .Image = Bp
            Gp = Graphics.FromImage(.Image)
        End With

        ' Both dialogs start in the program folder until an image save sets Sdir.
        cdlFileOpen.InitialDirectory = Application.StartupPath
        cdlFileSave.InitialDirectory = Application.StartupPath


    End Sub
    '
    ' ＊データを入力する
    '
    Private Sub txtData_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtData.KeyPress
        Dim passThrough As Boolean
        Dim dcx As Integer
        Dim lx As Integer
        Dim ly As Integer
        Dim xk As Char = e.KeyChar
        '
        '   入力されたデータが指定されていないモードでの文字の場合は破棄
        '       10進数の場合は数字と符号、16進数の場合は数字と英字を受け付ける
        '
        passThrough = (xk >= "0"c AndAlso xk <= "9"c OrElse xk = Chr(Keys.Back))
        ' Digits and backspace always reach the box. A minus sign is dropped only in hex mode and
        ' a letter only in decimal mode, so letters G to Z still get through in hex and are
        ' rejected later, when Return converts the text.
        If (passThrough) Then
            Exit Sub
        ElseIf xk = "-"c Then
            If radHexaDecimal.Checked Then e.Handled = True
        ElseIf ((xk >= "a"c AndAlso xk <= "z"c) OrElse (xk >= "A"c AndAlso xk <= "Z"c)) Then
            If radDecimal.Checked Then e.Handled = True
        ElseIf xk = Chr(Keys.Return) Then
            '
            '   改行キーが押された場合はリストに追加表示する
            '       ListBoxにデータを追加する
            '
            If txtData.Text <> "" Then
                ' Convert.ToInt16 bounds each word: decimal text must lie within -32768 to 32767,
                ' while hex text of up to four digits wraps, so FFFF is stored as -1. A failed
                ' conversion, including a store past the end of D, shows the message and leaves
                ' the list and Cnt unchanged.
                Try
                    ' The first two entries are the width and height. D does not exist until the
                    ' second one is added, so these two are only checked here and are read back
                    ' from the list below, in the same radix.
                    If Cnt > 1 Then
                        '
                        '   リストボックスにデータが存在している場合
                        '       画像の大きさがとれている時以降のとき
                        '
                        If radDecimal.Checked Then
                            '
                            '   １０進数表示の場合
                            '
                            D(Cnt) = System.Convert.ToInt16(txtData.Text)  '   10進数文字を10進数変数へ格納
                        Else
                            '
                            '   １６進数表示の場合
                            '
                            D(Cnt) = System.Convert.ToInt16(txtData.Text, 16)  '   １６進数文字を１６進数変数へ格納
                        End If
                    Else
                        ' The result is discarded; this only checks that the width or height text
                        ' parses.
                        System.Convert.ToInt16(txtData.Text, If(radDecimal.Checked, 10, 16))
                    End If
                Catch exp As Exception
                    MessageBox.Show(exp.Message)
                    Exit Sub
                End Try
                ' Cnt advances only after the word has passed, which keeps each list index equal
                ' to its index in D.
                Cnt += 1

                lstData.Items.Add(txtData.Text)  '   リストボックスへデータ追加
                lstData.SelectedIndex = lstData.Items.Count - 1
                ' Cnt reaches 2 once per series, so D is allocated right after the height arrives;
                ' the clear button and the pattern load reset Cnt so that a new series can begin.
                If Cnt = 2 Then
                    '
                    '   画像情報の場合
                    '
                    lx = System.Convert.ToInt16(lstData.Items(0).ToString, If(radDecimal.Checked, 10, 16)) ' X方向の画素数
                    ly = System.Convert.ToInt16(lstData.Items(1).ToString, If(radDecimal.Checked, 10, 16)) ' Y方向の画素数
                    ' Each row takes ceil(width/8) bytes per plane. Adding the 4 header bytes,
                    ' halving to words and adding one gives the last index. Example: 16x16 mono
                    ' gives ((2*16)+4)\2+1 = 19, so D spans 0..19; the same size in color gives
                    ' (96+4)\2+1 = 51.
                    If radColor.Checked Then
                        '
                        '   カラーの場合
                        '
                        dcx = ((((lx + 7) \ 8) * ly * 3) + 4) \ 2 + 1  ' 格納すべきデータバイト数
                    Else
                        '
                        '   モノクロの場合
                        '
                        dcx = ((((lx + 7) \ 8) * ly * 1) + 4) \ 2 + 1  ' 格納すべきデータバイト数
                    End If
                    ' ReDim drops the earlier contents, so the width and height are stored again
                    ' from the parsed list text.
                    ReDim D(dcx)                       '       格納変数の確保
                    D(0) = lx                      ' X方向の大きさ（画素数）を１番目のデータに
                    D(1) = ly                      ' Y方向の大きさ（画素数）を２番目のデータに
                End If
                ' Selecting the whole text lets the next entry replace it without deleting it
                ' first.
                txtData.SelectionStart = 0
                txtData.SelectionLength = txtData.Text.Length
            End If
        Else
            ' Any other key is dropped.
            e.Handled = True
        End If

    End Sub
    '
    ' ＊読込ボタンが押された場合
    '
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim token, fileName As String
        Dim dcx, x, y As Integer
        '
        '   データファイルを開く
        '
        cdlFileOpen.DefaultExt = ".n88"
        cdlFileOpen.Filter = "N88画像データ(*.n88)|*.n88|総てのファイル(*.*)|*.*"
        If cdlFileOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            token = ""
            fileName = cdlFileOpen.FileName
            '
            '   ヘッダー情報から画素数を求める
            '
            FileOpen(1, fileName, OpenMode.Input)
            ' The header is read in the chosen radix, as the values below are.
            Try
                ' Input reads one comma- or line-delimited field at a time; the first two fields
                ' are the width and height.
                Input(1, token)
                x = System.Convert.ToInt16(token, If(radDecimal.Checked, 10, 16))
                Input(1, token)
                y = System.Convert.ToInt16(token, If(radDecimal.Checked, 10, 16))
            Catch exp As Exception
                MessageBox.Show(exp.Message)
                Exit Sub
            Finally
                ' Finally closes file number 1 even when a bad header leaves the sub, so the same
                ' number can be opened again later.
                FileClose(1)
            End Try
            ' Same word count as in typing, here taken from the file header.
            If radColor.Checked Then
                '
                '   カラーモードの場合
                '   　画像データサイズの分だけを求める（x/8端数切り上げ*y*3、加算バイト + 2バイト単位変換）
                '
                dcx = ((((x + 7) \ 8) * y * 3) + 4) \ 2 + 1
            Else
                '
                '   モノクロの場合
                '       画像の大きさの分だけを求める（x/8端数切り上げ*y、加算バイト + 2バイト単位変換）
                '
                dcx = ((((x + 7) \ 8) * y * 1) + 4) \ 2 + 1
            End If
            ' D gets exactly dcx+1 slots. A file with more words than the size implies stops at
            ' the first extra one: the store throws, the message appears, and the words already
            ' read are kept.
            ReDim D(dcx)
            '
            '   データファイルを開き、全体を配列へ格納
            '
            Cnt = 0
            ' The file is reopened from the start, so the header words land in D(0) and D(1) like
            ' any other value.
            FileOpen(1, fileName, OpenMode.Input)
            Do While Not EOF(1)
                Try
                    Input(1, token)
                    If radDecimal.Checked Then
                        '
                        '   １０進数表示の場合
                        '
                        D(Cnt) = System.Convert.ToInt16(token)    '   10進数文字を10進数変数へ格納
                    Else
                        '
                        '   １６進数表示の場合
                        '
                        D(Cnt) = System.Convert.ToInt16(token, 16)    '   １６進数文字を１６進数変数へ格納
                    End If
                    ' Cnt ends as the number of words read, which the draw button checks.
                    Cnt += 1
                Catch exp As Exception
                    MessageBox.Show(exp.Message)
                    Exit Do
                End Try
            Loop
            FileClose(1)
            '
            '   データの参照域が確定した場合の処理
            '       画像の表示設定
            '
            With picConv
                ' The box takes the unrounded width here; the draw button widens it to a multiple
                ' of 8.
                .Width = x
                .Height = y
                ' The old Graphics and bitmap are disposed before they are replaced, and the new
                ' bitmap is cleared to the chosen background color.
                Gr.Dispose()
                Bm.Dispose()
                Bm = New Bitmap(.Width, .Height)
                .Image = Bm
                Gr = Graphics.FromImage(.Image)
                Gr.Clear(picBackColor.BackColor)
            End With
            '
            '   コンディション情報を表示する
            '
            lstData.Items.Clear()
            ' The list is rebuilt from D in the current radix, so typing and saving go on from the
            ' loaded values; x is reused as the index.
            For x = 0 To Cnt - 1
                If radDecimal.Checked Then
                    lstData.Items.Add(D(x).ToString)
                Else
                    ' Masking to 16 bits keeps negative words at four hex digits: -1 shows as
                    ' FFFF, which reads back as -1.
                    lstData.Items.Add((D(x) And &HFFFF).ToString("X"))
                End If
                lstData.SelectedIndex = lstData.Items.Count - 1
            Next x
            txtData.Focus()
        End If

    End Sub
    '
    ' ＊データの消去
    '
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only the sized image and its list are cleared. D keeps its old words until a new width
        ' and height are entered, because resetting Cnt makes the next two entries the size again.
        Gr.Clear(picBackColor.BackColor)
        picConv.Refresh()
        lstData.Items.Clear()
        txtData.Text = ""
        txtData.Focus()
        Cnt = 0
    End Sub
    '
    ' ＊データの保存
    '
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim i As Integer
        Dim fileName As String
        '
        '   データが存在する場合のみ保存する
        '
        If lstData.Items.Count > 0 Then
            '
            '   データファイルを開く
            '
            cdlFileSave.DefaultExt = ".n88"
            cdlFileSave.Filter = "N88画像データ(*.n88)|*.n88|総てのファイル(*.*)|*.*"
            If cdlFileSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fileName = cdlFileSave.FileName
                FileOpen(1, fileName, OpenMode.Output)
                '
                '   データの同内容代入
                '
                For i = 0 To lstData.Items.Count - 1
                    ' Each list entry is written as shown, one per line, with no mark of its
                    ' radix.
                    PrintLine(1, lstData.Items(i).ToString)
                Next i
                FileClose(1)
            End If
        End If
    End Sub
    '
    ' ＊画像の作成
    '
    Private Sub btnImageDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageDraw.Click
        Dim bb() As Byte
        Dim i, ipos, bi, ri, gi, x, y, lx, ly, byteNo, ix, dcx As Integer
        Dim colB, colR, colG As Integer
        Dim hexText As String = ""
        '
        '   画像の大きさを求める
        '
        ' Nothing is drawn until the list holds the width and height.
        If Cnt < 2 Then Exit Sub
        lx = D(0)
        ly = D(1)
        If radColor.Checked Then
            '
            '   カラーモードの場合
            '   　画像データサイズの分だけを求める（x/8端数切り上げ*y*3、加算バイト + 2バイト単位変換）
            '
            dcx = ((((lx + 7) \ 8) * ly * 3) + 4) \ 2 + 1
        Else
            '
            '   モノクロの場合
            '       画像の大きさの分だけを求める（x/8端数切り上げ*y、加算バイト + 2バイト単位変換）
            '
            dcx = ((((lx + 7) \ 8) * ly * 1) + 4) \ 2 + 1
        End If
        '
        '   画像のサイズを調整
        '
        With picConv
            ' The width is rounded up to whole bytes so that all eight pixels of the last byte
            ' fall inside the bitmap; for example, width 10 gives 16.
            .Width = ((lx + 7) \ 8) * 8
            .Height = ly
            Gr.Dispose()
            Bm.Dispose()
            Bm = New Bitmap(.Width, .Height)
            .Image = Bm
            Gr = Graphics.FromImage(.Image)
            Gr.Clear(picBackColor.BackColor)
        End With
        ' Two bytes for each word at indices 0..dcx; for example, dcx 19 gives 40 bytes.
        ReDim bb(((dcx + 1) * 2) - 1)
        ' D is sized for the mode chosen when the size was taken; words it lacks are drawn as 0.
        If UBound(D) < dcx Then ReDim Preserve D(dcx)
        '
        '   配列へデータ取込（Byte単位へ分解）
        '
        byteNo = 0
        For i = 0 To dcx
            ' Formatting as hex and keeping the last four digits takes the low 16 bits, negatives
            ' included: -1 gives FFFFFFFF, then FFFF.
            hexText = "0000" + D(i).ToString("X")
            hexText = hexText.Substring(hexText.Length - 4)
            Dim w1 As Byte = Convert.ToByte(hexText.Substring(0, 2), 16)
            Dim w2 As Byte = Convert.ToByte(hexText.Substring(2, 2), 16)
            ' The low byte goes first, so 0x1234 becomes the bb bytes 0x34, 0x12.
            bb(byteNo) = w2
            byteNo += 1
            bb(byteNo) = w1
            byteNo += 1
        Next i
        '
        '   データを画像形式へ変換
        '
        lx = (lx + 7) \ 8
        ' Bytes 0 to 3 hold the width and height words, so pixel data starts at byte 4.
        ipos = 4
        For y = 0 To ly - 1
            If radColor.Checked Then
                '
                '   カラーモードの場合
                '
                For x = 0 To lx - 1
                    ' In color each row stores all its blue bytes, then all red, then all green,
                    ' lx bytes each; the three indices pick the same 8-pixel column in each plane.
                    bi = ipos
                    ri = (ipos + lx)
                    gi = (ipos + (lx * 2))
                    For ix = 0 To 7
                        ' The mask 2^(7-ix) tests the most significant bit first, so bit 7 is the
                        ' leftmost pixel of the byte.
                        If (bb(bi) And (2 ^ (7 - ix))) <> 0 Then
                            colB = 255
                        Else
                            colB = 0
                        End If
                        If (bb(ri) And (2 ^ (7 - ix))) <> 0 Then
                            colR = 255
                        Else
                            colR = 0
                        End If
                        If (bb(gi) And (2 ^ (7 - ix))) <> 0 Then
                            colG = 255
                        Else
                            colG = 0
                        End If
                        ' Each plane is either on or off, so every pixel gets one of eight colors
                        ' and overwrites the background clear.
                        Bm.SetPixel((x * 8) + ix, y, Color.FromArgb(colR, colG, colB))
                    Next ix
                    ipos += 1
                Next x
                ' gi points at the last green byte of this row, so the next row starts right after
                ' it.
                ipos = gi + 1
            Else
                '
                '   モノクロモードの場合
                '       前景色、背景色の設定にて表示を行う
                '
                For x = 0 To lx - 1
                    ' Only set bits are painted in the foreground color; clear bits keep the
                    ' background from the clear above.
                    For ix = 0 To 7
                        If (bb(ipos) And (2 ^ (7 - ix))) <> 0 Then
                            Bm.SetPixel((x * 8) + ix, y, picForeColor.BackColor)
                        End If
                    Next ix
                    ipos += 1
                Next x
            End If
        Next y
        ' Refresh repaints the box from the changed bitmap.
        picConv.Refresh()
    End Sub
    '
    ' ＊画像の保存
    '
    Private Sub btnImageSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageSave.Click
        Dim fileName As String
        ' Sdir stays empty until the first image save; until then the dialogs keep their previous
        ' folder.
        If Sdir <> "" Then
            cdlFileOpen.InitialDirectory = Sdir
            cdlFileSave.InitialDirectory = Sdir
        End If
        ' The suggested name is the last opened or saved file's name without its folder or
        ' extension, or NoTitle if there is none.
        If cdlFileOpen.FileName <> "" Then
            fileName = cdlFileOpen.FileName
            fileName = fileName.Substring(fileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
            fileName = IO.Path.GetFileNameWithoutExtension(fileName)
        Else
            fileName = "NoTitle"
        End If
        ' The open dialog's name is set as well, so the next open keeps the same base name.
        cdlFileOpen.FileName = fileName + ".n88"
        cdlFileSave.FileName = fileName + ".png"
        cdlFileSave.DefaultExt = ".png"
        cdlFileSave.Filter = "N88画像データ(*.png)|*.png|総てのファイル(*.*)|*.*"
        If cdlFileSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen path stays in the open dialog so that the next suggestion reuses its base
            ' name, and its folder becomes Sdir.
            cdlFileOpen.FileName = cdlFileSave.FileName
            fileName = cdlFileOpen.FileName
            Sdir = fileName.Substring(0, fileName.LastIndexOf(IO.Path.DirectorySeparatorChar))
            ' Saves the whole bitmap at its current size.
            picConv.Image.Save(fileName)
            MsgBox("画像を保存しました", MsgBoxStyle.Information, "通知")
        End If
    End Sub
    '****************************************************************************************************
    '****************************************************************************************************
    '
    ' ＊データを入力する（外字用）
    '
    Private Sub txtDataKPLOAD_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtData01.KeyPress, txtData02.KeyPress, txtData03.KeyPress, txtData04.KeyPress, txtData05.KeyPress, txtData06.KeyPress, txtData07.KeyPress, txtData08.KeyPress, txtData09.KeyPress, txtData10.KeyPress, txtData11.KeyPress, txtData12.KeyPress, txtData13.KeyPress, txtData14.KeyPress, txtData15.KeyPress, txtData16.KeyPress
        Dim passThrough As Boolean
        Dim num As Integer
        Dim wct As System.Windows.Forms.TextBox
        Dim wcx As String
        Dim xk As Char = e.KeyChar
        '
        '   入力されたデータが指定されていないモードでの文字の場合は破棄
        '       10進数の場合は数字と符号、16進数の場合は数字と英字を受け付ける
        '
        passThrough = (xk >= "0"c AndAlso xk <= "9"c OrElse xk = Chr(Keys.Back))
        ' Same key filter as the list entry box.
        If (passThrough) Then
            Exit Sub
        ElseIf xk = "-"c Then
            If radHexaDecimal.Checked Then e.Handled = True
        ElseIf ((xk >= "a"c AndAlso xk <= "z"c) OrElse (xk >= "A"c AndAlso xk <= "Z"c)) Then
            If radDecimal.Checked Then e.Handled = True
        ElseIf xk = Chr(Keys.Return) Then
            '
            '   改行キーが押された場合は次の入力欄へ移動する
            '       どのデータが入っているかを調査
            '
            wct = DirectCast(sender, TextBox)           '   現在のコントロールの参照先確定
            ' An empty box keeps the focus.
            If wct.Text <> "" Then
                ' Substring(7) drops the seven-letter prefix txtData: txtData05 gives 05, so the
                ' focus moves to txtData06, and past 16 it moves to the draw button.
                wcx = wct.Name.Substring(7)                 '   参照先の数字の部分を取得
                num = Integer.Parse(wcx) + 1
                If num > 16 Then
                    btnPatternDraw.Focus()
                Else
                    grpKPLOAD.Controls("txtData" + num.ToString("00")).Focus()
                End If

            End If
        Else
            e.Handled = True
        End If

    End Sub
    '
    ' ＊保存されているデータを全読込み
    '
    Private Sub btnPatternDataLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternDataLoad.Click
        Dim wLoad() As Integer
        Dim boxName, token As String
        Dim fNum, wCnt As Integer
        '
        '   データファイルを開く
        '
        cdlFileOpen.DefaultExt = ".kpl"
        cdlFileOpen.Filter = "N88画像データ(*.kpl)|*.kpl|総てのファイル(*.*)|*.*"
        If cdlFileOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Room for 18 words, the 16 pattern rows plus an optional two-word header. A
            ' nineteenth value throws and ends the read with the first eighteen kept.
            ReDim wLoad(17)
            token = ""
            wCnt = 0
            FileOpen(1, cdlFileOpen.FileName, OpenMode.Input)
            Do While Not EOF(1)
                Try
                    Input(1, token)
                    If radDecimal.Checked Then
                        '
                        '   １０進数表示の場合
                        '
                        wLoad(wCnt) = System.Convert.ToInt16(token)    '   10進数文字を10進数変数へ格納
                    Else
                        '
                        '   １６進数表示の場合
                        '
                        wLoad(wCnt) = System.Convert.ToInt16(token, 16)    '   １６進数文字を１６進数変数へ格納
                    End If
                    wCnt += 1
                Catch exp As Exception
                    MessageBox.Show(exp.Message)
                    Exit Do
                End Try
            Loop
            FileClose(1)
            ' With 18 words, the first two count as a header and are dropped by shifting the rest
            ' down. With 16 words they are used as they are. Any other count is refused before any
            ' box changes.
            If wCnt = 18 Then
                For fNum = 2 To 17
                    wLoad(fNum - 2) = wLoad(fNum)
                Next fNum

            ElseIf Not wCnt = 16 Then
                MsgBox("データ数が異常です！", MsgBoxStyle.Exclamation, "警告")
                Exit Sub
            End If

            '
            '   外字の表示設定
            '
            Gp.Clear(picBackColor.BackColor)
            '
            '   コンディション情報を表示する
            '
            lstData.Items.Clear()
            ' As after the clear button, the next two entries are the width and height again.
            Cnt = 0
            For fNum = 1 To 16
                boxName = "txtData" + fNum.ToString("00")
                If radDecimal.Checked Then
                    ' The boxes get their values in the current radix; hex values are masked to
                    ' four digits, as in the list.
                    grpKPLOAD.Controls(boxName).Text = wLoad(fNum - 1).ToString
                Else
                    grpKPLOAD.Controls(boxName).Text = (wLoad(fNum - 1) And &HFFFF).ToString("X")
                End If
            Next fNum
        End If
    End Sub
    '
    ' ＊外字データの保存
    '
    Private Sub btnPatternDataSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternDataSave.Click
        Dim fNum As Integer
        Dim fileName As String
        Dim boxName As String
        '
        '   データファイルを開く
        '
        cdlFileSave.DefaultExt = ".kpl"
        cdlFileSave.Filter = "N88画像データ(*.kpl)|*.kpl|総てのファイル(*.*)|*.*"
        If cdlFileSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fileName = cdlFileSave.FileName
            FileOpen(1, fileName, OpenMode.Output)
            For fNum = 1 To 16
                boxName = "txtData" + fNum.ToString("00")
                ' Box text is written as it stands, one line per box, empty boxes included.
                PrintLine(1, grpKPLOAD.Controls(boxName).Text)
            Next fNum
            FileClose(1)
        End If

    End Sub
    '
    ' ＊外字データの消去
    '
    Private Sub btnPatternDataClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternDataClear.Click
        Dim fNum As Integer
        ' Only the pattern picture and its boxes are cleared.
        Gp.Clear(picBackColor.BackColor)
        For fNum = 1 To 16
            grpKPLOAD.Controls("txtData" + fNum.ToString("00")).Text = ""
        Next fNum
        picPattern.Refresh()
        txtData01.Focus()
    End Sub
    '
    ' ＊外字の作成
    '
    Private Sub btnPatternDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternDraw.Click
        Dim wNum(15) As Integer
        Dim bbb(31) As Byte
        Dim fNum, rowNo, byteNo, bitNo As Integer
        Dim boxText, hexText As String
        Dim b1, b2 As Byte

        '
        '   入力欄からデータを取得する
        '
        For fNum = 0 To 15
            boxText = grpKPLOAD.Controls("txtData" + (fNum + 1).ToString("00")).Text
            Try
                If radDecimal.Checked Then
                    ' Integer.Parse accepts decimal values outside 16 bits; only the low 16 bits
                    ' are used below.
                    wNum(fNum) = Integer.Parse(boxText)
                Else
                    wNum(fNum) = System.Convert.ToInt32(boxText, 16)
                End If
            Catch exp As Exception
                ' An empty box or one that is not a number leaves the pattern as it was.
                MessageBox.Show(exp.Message)
                Exit Sub
            End Try
        Next fNum
        For fNum = 0 To 15
            ' As in the image draw, the last four hex digits give the low 16 bits, and the low
            ' byte goes first.
            hexText = "0000" + wNum(fNum).ToString("X")
            hexText = hexText.Substring(hexText.Length - 4)
            b1 = Convert.ToByte(hexText.Substring(0, 2), 16)
            b2 = Convert.ToByte(hexText.Substring(2, 2), 16)
            bbb(fNum * 2) = b2
            bbb(fNum * 2 + 1) = b1
        Next fNum
        '
        ' 画像形式へ変換
        '
        Gp.Clear(picBackColor.BackColor)
        ' Each row is one word, two bytes wide, drawn over a fresh background clear. Example: 8001
        ' gives the bbb bytes 01 then 80, which sets pixels 7 and 8, so the low byte draws the
        ' left half of the row.
        For rowNo = 0 To 15
            For byteNo = 0 To 1
                For bitNo = 0 To 7
                    If (bbb(rowNo * 2 + byteNo) And (2 ^ (7 - bitNo))) <> 0 Then
                        Bp.SetPixel(byteNo * 8 + bitNo, rowNo, picForeColor.BackColor)
                    End If
                Next bitNo
            Next byteNo
        Next rowNo
        picPattern.Refresh()
    End Sub
    '
    ' ＊外字の保存
    '
    Private Sub btnPatternSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternSave.Click
        Dim fileName As String
        ' Same naming and folder handling as the image save, applied to the pattern picture; the
        ' two saves share Sdir and the dialogs' file names.
        If Sdir <> "" Then
            cdlFileOpen.InitialDirectory = Sdir
            cdlFileSave.InitialDirectory = Sdir
        End If
        If cdlFileOpen.FileName <> "" Then
            fileName = cdlFileOpen.FileName
            fileName = fileName.Substring(fileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
            fileName = IO.Path.GetFileNameWithoutExtension(fileName)
        Else
            fileName = "NoTitle"
        End If
        cdlFileOpen.FileName = fileName + ".n88"
        cdlFileSave.FileName = fileName + ".png"
        cdlFileSave.DefaultExt = ".png"
        cdlFileSave.Filter = "N88画像データ(*.png)|*.png|総てのファイル(*.*)|*.*"
        If cdlFileSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cdlFileOpen.FileName = cdlFileSave.FileName
            fileName = cdlFileOpen.FileName
            Sdir = fileName.Substring(0, fileName.LastIndexOf(IO.Path.DirectorySeparatorChar))
            picPattern.Image.Save(fileName)
            MsgBox("外字を保存しました", MsgBoxStyle.Information, "通知")
        End If
    End Sub
    '
    ' ＊終了ボタンが押された場合の処理
    '
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        ' Releases the form before ending the application.
        Dispose()
        Application.Exit()

    End Sub
    '
    ' ＊背景色を設定する
    '
    Private Sub picBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBackColor.Click
        ' The swatch's BackColor is the stored background color, read by every later clear; images
        ' already drawn are not repainted.
        If cdlColor.ShowDialog() = Windows.Forms.DialogResult.OK Then picBackColor.BackColor = cdlColor.Color
    End Sub
    '
    ' ＊前景色を設定する
    '
    Private Sub picForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picForeColor.Click
        ' The swatch's BackColor is the foreground color used for set bits in mono and pattern
        ' drawing; it takes effect at the next draw.
        If cdlColor.ShowDialog() = Windows.Forms.DialogResult.OK Then picForeColor.BackColor = cdlColor.Color
    End Sub
End Class
