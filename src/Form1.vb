''' <summary>
''' Builds a physics-scene script as text from the form's text boxes and saves it to a file the user
''' picks. Each button first passes its inputs through check, which adds to the shared counter bug;
''' if any input fails, a message box reports the count and nothing is written. Otherwise the button
''' resets the ID and depth counters and writes one base body. A loop then writes, for each disc, a
''' circle and a hinge that pins that disc to the base. Button1 stacks the discs in a vertical line
''' on a box, Button2 spaces them evenly around a circle, and both save the finished text in buf
''' through the shared SaveFileDialog.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the whole script being built; each button assigns it fresh before appending, so text
    ''' from an earlier click never carries over.
    ''' </summary>
    Dim buf As String
    ''' <summary>
    ''' Entity numbering restarts at 1000 on each click and rises by one for every block written,
    ''' whether base, disc or hinge.
    ''' </summary>
    Dim entityID As Long
    ''' <summary>
    ''' Geometry numbering restarts at 2000 and rises only for the base and each disc, since hinges
    ''' carry no geomID; hinges refer to bodies through these numbers.
    ''' </summary>
    Dim geomID As Long
    ''' <summary>
    ''' Drawing depth; it rises by one before every disc and every hinge, so later blocks always sit
    ''' above earlier ones.
    ''' </summary>
    Dim zDepth As Double
    ''' <summary>
    ''' Vertical centre of the current disc in the line layout, lowered by one step per pass.
    ''' </summary>
    Dim Posy As Double
    Dim Posx As Double
    ''' <summary>
    ''' The base's geomID, saved before geomID advances, so every hinge's geom0 points at the base.
    ''' </summary>
    Dim basegeom As Long
    ''' <summary>
    ''' Count of invalid inputs found by check; each button resets it before validating.
    ''' </summary>
    Dim bug As Integer
    ''' <summary>
    ''' Angle in degrees of the current disc in the round layout.
    ''' </summary>
    Dim kakudo As Double
    Dim sfd As New SaveFileDialog()

    ''' <summary>
    ''' Inputs: TextBox1 base height, TextBox2 base width, TextBox3 disc radius, TextBox4 disc
    ''' count, TextBox5 density, TextBox6 restitution, TextBox7 hinge impulse limit.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '変数初期化
        entityID = 1000
        geomID = 2000
        zDepth = 1
        '基板geom描画
        bug = 0
        ' All seven fields are checked before deciding, so the message reports the total number of
        ' bad fields rather than stopping at the first.
        check(TextBox1.Text)
        check(TextBox2.Text)
        check(TextBox3.Text)
        check(TextBox4.Text)
        check(TextBox5.Text)
        check(TextBox6.Text)
        check(TextBox7.Text)
        If bug > 0 Then
            MsgBox(bug.ToString & "個のエラーが発生しました。出力を中止します。")
        Else
            buf = "// Phunlet created by MagazineGenerator" _
            & Chr(10) & "FileInfo -> {" & Chr(10) & "    title = ""linerMagazine"";" & Chr(10) & "Version = 4};" & Chr(10)
            buf = buf & "Scene.addBox {" & Chr(10)
            buf = buf & "    entityID = " & entityID.ToString & ";" & Chr(10)
            buf = buf & "    angvel = 0.0;angle = 0.0;" & Chr(10)
            buf = buf & "    vel = [0.0, 0.0];" & Chr(10)
            buf = buf & "    opaqueBorders = true;" & Chr(10)
            ' Written as [TextBox2, TextBox1], so TextBox2 is the width and TextBox1 the height;
            ' the raw text is copied as typed.
            buf = buf & "    size = [" & TextBox2.Text & "," & TextBox1.Text & "];" & Chr(10)
            buf = buf & "    zDepth = " & zDepth.ToString & ";" & Chr(10)
            buf = buf & "    geomID = " & geomID.ToString & ";" & Chr(10)
            buf = buf & "    pos = [0.0, 0.0];" & Chr(10)
            buf = buf & "    color = [1.0, 1.0, 1.0, 1.0];" & Chr(10)
            buf = buf & "    drawBorder = true};" & Chr(10)
            basegeom = geomID
            entityID += 1
            geomID += 1
            ' First disc centre sits one radius below the top edge, so it touches the top: height
            ' 10 and radius 1 give 4.
            Posy = CDbl(TextBox1.Text) * 0.5 - CDbl(TextBox3.Text)
            ' CLng rounds the count, so an input such as 0.4 passes check but gives no passes at
            ' all.
            For i As Long = 1 To CLng(TextBox4.Text)
                zDepth += 1
                '円盤geom描画
                buf = buf & "Scene.addCircle {" & Chr(10)
                buf = buf & "    entityID = " & entityID.ToString & ";" & Chr(10)
                buf = buf & "    angvel = 0.0;" & Chr(10) & "angle = 0.0;" & Chr(10)
                buf = buf & "    vel = [0.0, 0.0];" & Chr(10)
                buf = buf & "    opaqueBorders = true;" & Chr(10)
                buf = buf & "    radius = " & TextBox3.Text & ";" & Chr(10)
                buf = buf & "    density = " & TextBox5.Text & ";" & Chr(10)
                buf = buf & "    restitution = " & TextBox6.Text & ";" & Chr(10)
                buf = buf & "    zDepth = " & zDepth.ToString & ";" & Chr(10)
                buf = buf & "    geomID = " & geomID.ToString & ";" & Chr(10)
                buf = buf & "    pos = [0.0," & Posy.ToString & "];" & Chr(10)
                buf = buf & "    color = [1.0, 1.0, 1.0, 1.0];" & Chr(10)
                buf = buf & "    collideSet = 2;" & Chr(10)
                buf = buf & "    heteroCollide = true;" & Chr(10)
                buf = buf & "    drawBorder = true};" & Chr(10)
                entityID += 1
                '円盤-基板 ヒンジ描画
                zDepth += 1
                buf = buf & "Scene.addHinge {" & Chr(10)
                buf = buf & "    entityID = " & entityID.ToString & ";" & Chr(10)
                buf = buf & "    zDepth = " & zDepth.ToString & ";" & Chr(10)
                ' The base box is written at the origin with zero angle, so its local coordinates
                ' equal world coordinates and geom0pos is simply the disc's centre.
                buf = buf & "    geom0 = " & basegeom.ToString & ";" & Chr(10)
                buf = buf & "    geom0pos = [0," & Posy.ToString & "];" & Chr(10)
                buf = buf & "    geom1 = " & geomID.ToString & ";" & Chr(10)
                buf = buf & "    geom1pos = [0,0];" & Chr(10)
                buf = buf & "    opaqueBorders = true;" & Chr(10)
                buf = buf & "    size = " & (CDbl(TextBox3.Text) * 0.5).ToString & ";" & Chr(10)
                buf = buf & "    pos = [0.0," & Posy.ToString & "];" & Chr(10)
                buf = buf & "    impulseLimit = " & TextBox7.Text & ";" & Chr(10)
                buf = buf & "    color = [1.0, 1.0, 1.0, 1.0]};" & Chr(10)
                ' geomID advances only after the hinge, so geom1 above refers to the disc written
                ' in this pass.
                geomID += 1
                entityID += 1
                ' Step is the free height divided by the gaps between discs: height 10, radius 1,
                ' count 5 gives 8/4 = 2, so centres at 4, 2, 0, -2 and -4, the last touching the
                ' bottom edge. With a count of 1 the Double division by zero yields infinity, but
                ' Posy is not read again.
                Posy -= (CDbl(TextBox1.Text) - CDbl(TextBox3.Text) * 2) / (CDbl(TextBox4.Text) - 1)
            Next
            sfd.FileName = "LinerMagazine.phn"

            'はじめのファイル名を指定する
            'はじめに「ファイル名」で表示される文字列を指定する

            'すべてのファイルを表示する
            sfd.Filter = _
                "すべてのファイル(*.*)|*.*"
            'はじめに「すべてのファイル」が選択されているようにする
            sfd.FilterIndex = 1
            'タイトルを設定する
            sfd.Title = "保存先のファイルを選択してください"
            'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
            sfd.RestoreDirectory = True
            '既に存在するファイル名を指定したとき警告する
            '既定値でTrueなので指定する必要はない
            sfd.OverwritePrompt = True
            '存在しないパスが指定されたとき警告を表示する
            '既定値でTrueなので指定する必要はない
            sfd.CheckPathExists = True
            ' If the dialog is cancelled, the built script is dropped and no file is written.
            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' False makes WriteAllText replace any existing content instead of appending.
                My.Computer.FileSystem.WriteAllText( _
                    sfd.FileName, _
                    buf, _
                    False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rejects text that does not parse as a Double and text whose value is zero; negative numbers
    ''' pass.
    ''' </summary>
    Sub check(ByVal naiyou As String)
        Dim X As Double
        If Double.TryParse(naiyou, X) = False Then
            bug += 1
        Else
            ' Val reads the leading number, so an input that parses but equals zero, such as 0.0,
            ' still counts as an error.
            If Val(naiyou) = 0 Then
                bug += 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inputs: TextBox8 base radius, TextBox9 disc radius, TextBox10 disc count, TextBox11 density,
    ''' TextBox12 restitution, TextBox13 hinge impulse limit; here the base is a circle.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '変数初期化
        entityID = 1000
        geomID = 2000
        zDepth = 10
        '基板geom描画
        bug = 0
        check(TextBox8.Text)
        check(TextBox9.Text)
        check(TextBox10.Text)
        check(TextBox11.Text)
        check(TextBox12.Text)
        check(TextBox13.Text)
        If bug > 0 Then
            MsgBox(bug.ToString & "個のエラーが発生しました。出力を中止します。")
        Else
            buf = "// Phunlet created by MagazineGenerator" _
            & Chr(10) & "FileInfo -> {" & Chr(10) & "    title = ""RoundMagazine"";" & Chr(10) & "       Version = 4};" & Chr(10)
            buf = buf & "Scene.addCircle {" & Chr(10)
            buf = buf & "    entityID = " & entityID.ToString & ";" & Chr(10)
            buf = buf & "    angvel = 0.0;angle = 0.0;" & Chr(10)
            buf = buf & "    vel = [0.0, 0.0];" & Chr(10)
            buf = buf & "    opaqueBorders = true;" & Chr(10)
            buf = buf & "    radius = " & TextBox8.Text & ";" & Chr(10)
            buf = buf & "    zDepth = " & zDepth.ToString & ";" & Chr(10)
            buf = buf & "    geomID = " & geomID.ToString & ";" & Chr(10)
            buf = buf & "    pos = [0.0, 0.0];" & Chr(10)
            buf = buf & "    color = [1.0, 1.0, 1.0, 1.0];" & Chr(10)
            buf = buf & "    drawBorder = true};" & Chr(10)
            basegeom = geomID
            entityID += 1
            geomID += 1
            ' Starting at 0 puts the first disc on the positive x axis.
            kakudo = 0
            For i As Long = 1 To CLng(TextBox10.Text)
                zDepth += 1
                '円盤geom描画
                buf = buf & "Scene.addCircle {" & Chr(10)
                buf = buf & "    entityID = " & entityID.ToString & ";" & Chr(10)
                buf = buf & "    angvel = 0.0;" & Chr(10) & "    angle = 0.0;" & Chr(10)
                buf = buf & "    vel = [0.0, 0.0];" & Chr(10)
                buf = buf & "    opaqueBorders = true;" & Chr(10)
                buf = buf & "    radius = " & TextBox9.Text & ";" & Chr(10)
                buf = buf & "    density = " & TextBox11.Text & ";" & Chr(10)
                buf = buf & "    restitution = " & TextBox12.Text & ";" & Chr(10)
                buf = buf & "    zDepth = " & zDepth.ToString & ";" & Chr(10)
                buf = buf & "    geomID = " & geomID.ToString & ";" & Chr(10)
                ' The text subtraction is converted implicitly to Double, and the distance R minus
                ' r keeps each disc inside the base's rim. For base radius 5, disc radius 1 and
                ' count 4 the centres are (4,0), (≈0,4), (-4,≈0) and (≈0,-4), because cos 90° is a
                ' tiny nonzero value rather than exactly 0.
                buf = buf & "    pos = [" & (Math.Cos(Math.PI * kakudo / 180) * (TextBox8.Text - TextBox9.Text)).ToString & "," & (Math.Sin(Math.PI * kakudo / 180) * (TextBox8.Text - TextBox9.Text)).ToString & "];" & Chr(10)
                buf = buf & "    color = [1.0, 1.0, 1.0, 1.0];" & Chr(10)
                buf = buf & "    collideSet = 2;" & Chr(10)
                buf = buf & "    heteroCollide = true;" & Chr(10)
                buf = buf & "    drawBorder = true};" & Chr(10)
                entityID += 1
                '円盤-基板 ヒンジ描画
                zDepth += 1
                buf = buf & "Scene.addHinge {" & Chr(10)
                buf = buf & "    entityID = " & entityID.ToString & ";" & Chr(10)
                buf = buf & "    zDepth = " & zDepth.ToString & ";" & Chr(10)
                buf = buf & "    geom0 = " & basegeom.ToString & ";" & Chr(10)
                ' The same centre point as the disc, in the unrotated base at the origin, so the
                ' hinge pins the disc's centre to the base.
                buf = buf & "    geom0pos = [" & (Math.Cos(Math.PI * kakudo / 180) * (TextBox8.Text - TextBox9.Text)).ToString & "," & (Math.Sin(Math.PI * kakudo / 180) * (TextBox8.Text - TextBox9.Text)).ToString & "];" & Chr(10)
                buf = buf & "    geom1 = " & geomID.ToString & ";" & Chr(10)
                buf = buf & "    geom1pos = [0,0];" & Chr(10)
                buf = buf & "    opaqueBorders = true;" & Chr(10)
                buf = buf & "    size = " & (CDbl(TextBox9.Text) * 0.5).ToString & ";" & Chr(10)
                buf = buf & "    pos = [" & (Math.Cos(Math.PI * kakudo / 180) * (TextBox8.Text - TextBox9.Text)).ToString & "," & (Math.Sin(Math.PI * kakudo / 180) * (TextBox8.Text - TextBox9.Text)).ToString & "];" & Chr(10)
                buf = buf & "    impulseLimit = " & TextBox13.Text & ";" & Chr(10)
                buf = buf & "    color = [1.0, 1.0, 1.0, 1.0]};" & Chr(10)
                geomID += 1
                entityID += 1
                ' Advances by an equal share of the full circle, for example 90° for four discs;
                ' 360° is reached only after the last pass, so no disc lands on the first.
                kakudo += 360 / CDbl(TextBox10.Text)
            Next
            sfd.FileName = "RoundMagazine.phn"

            'はじめのファイル名を指定する
            'はじめに「ファイル名」で表示される文字列を指定する

            'すべてのファイルを表示する
            sfd.Filter = _
                "すべてのファイル(*.*)|*.*"
            'はじめに「すべてのファイル」が選択されているようにする
            sfd.FilterIndex = 1
            'タイトルを設定する
            sfd.Title = "保存先のファイルを選択してください"
            'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
            sfd.RestoreDirectory = True
            '既に存在するファイル名を指定したとき警告する
            '既定値でTrueなので指定する必要はない
            sfd.OverwritePrompt = True
            '存在しないパスが指定されたとき警告を表示する
            '既定値でTrueなので指定する必要はない
            sfd.CheckPathExists = True
            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText( _
                    sfd.FileName, _
                    buf, _
                    False)
            End If
        End If
    End Sub
End Class
