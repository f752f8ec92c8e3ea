' Drives Form1 as a user would: fills its text boxes, clicks a button and confirms whatever
' dialog opens, then reads the scene file that was written.
Public Class FormTests
    ''' <summary>
    ''' Each test instance gets its own random temp folder, which Click creates and steers the save
    ''' dialog into, so the file it reads back comes only from that test.
    ''' </summary>
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Holds every extra form the timer confirmed; the failure test expects exactly one here.
    ''' </summary>
    Private dialogs As New List(Of Form)
    ''' <summary>
    ''' Text read by reflection from a confirmed dialog's msgbox_text field; it stays Nothing if no
    ''' dialog had that field.
    ''' </summary>
    Private message As String

    ''' <summary>
    ''' Fields are space-separated name=value pairs, so values cannot contain spaces, and
    ''' "TextBox7=" clears a box; returns the written file's text, or Nothing if no file appeared.
    ''' </summary>
    Private Function Click(tab As Integer, button As String, fields As String, fileName As String) As String
        IO.Directory.CreateDirectory(dir)
        Dim form As New MagazineGenerator.Form1()
        form.Show()
        CType(form.Controls.Find("TabControl1", True)(0), TabControl).SelectedIndex = tab
        For Each field In fields.Split(" "c)
            Dim parts = field.Split("="c)
            form.Controls.Find(parts(0), True)(0).Text = parts(1)
        Next
        ' Lets the shown form process pending messages from the text changes before the button is
        ' pressed.
        Application.DoEvents()
        ' PerformClick blocks inside a modal dialog's message loop, but this timer still ticks
        ' there, so every 200 ms its handler can find and accept the open dialog.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open IsNot form AndAlso open.AcceptButton IsNot Nothing Then
                        dialogs.Add(open)
                        Dim text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If text IsNot Nothing Then message = text.GetValue(open)
                        ' Mono's save dialog opens in the folder it last saved to: type the full path.
                        TypePath(open, fileName)
                        open.AcceptButton.PerformClick()
                        ' Only one dialog is confirmed per tick; a dialog opened by that one is
                        ' handled on a later tick.
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        CType(form.Controls.Find(button, True)(0), Button).PerformClick()
        ' Reached only after the click handler returns, that is, once no modal dialog is left
        ' open.
        timer.Stop()
        form.Close()
        Dim path = IO.Path.Combine(dir, fileName)
        Return If(IO.File.Exists(path), IO.File.ReadAllText(path), Nothing)
    End Function

    ''' <summary>
    ''' Walks the whole control tree and replaces any text equal to the bare file name with the full
    ''' path into dir.
    ''' </summary>
    Private Sub TypePath(parent As Control, fileName As String)
        For Each child As Control In parent.Controls
            If child.Text = fileName Then child.Text = IO.Path.Combine(dir, fileName)
            TypePath(child, fileName)
        Next
    End Sub

    ' Each Scene.add block of the file as its kind and its "key = value" pairs.
    Private Shared Function Blocks(scene As String) As List(Of KeyValuePair(Of String, Dictionary(Of String, String)))
        Dim found As New List(Of KeyValuePair(Of String, Dictionary(Of String, String)))
        ' Skip(1) drops whatever precedes the first Scene.add; the kind is the block's text up to
        ' its first space.
        For Each block In Text.RegularExpressions.Regex.Split(scene, "Scene\.add").Skip(1)
            Dim values As New Dictionary(Of String, String)
            ' A value runs to the next ";" or "}", so "size = [1,10];" yields "[1,10]"; a repeated
            ' key keeps its last value.
            For Each pair As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(block, "(\w+) = ([^;}]*)")
                values(pair.Groups(1).Value) = pair.Groups(2).Value
            Next
            found.Add(New KeyValuePair(Of String, Dictionary(Of String, String))(block.Split(" "c)(0), values))
        Next
        Return found
    End Function

    Private Shared Function Point(value As String) As Double()
        ' "[4,0]" becomes {4.0, 0.0}.
        Return value.Trim("["c, "]"c).Split(","c).Select(Function(v) Double.Parse(v)).ToArray()
    End Function

    <Fact>
    Public Sub LinearTabWritesBoardWithHingedPieces()
        Dim scene = Click(0, "Button1", "TextBox1=10 TextBox2=1 TextBox3=1 TextBox4=5 TextBox7=100", "LinerMagazine.phn")
        Assert.NotNull(scene)
        Dim found = Blocks(scene)
        Assert.Equal("Box", found(0).Key)
        Assert.Equal("[1,10]", found(0).Value("size"))
        Dim pieces = found.Where(Function(b) b.Key = "Circle").ToList()
        Dim hinges = found.Where(Function(b) b.Key = "Hinge").ToList()
        ' Five pieces are expected, stepping down by 2 from y = 4 to y = -4.
        Assert.Equal({4.0, 2.0, 0.0, -2.0, -4.0}, pieces.Select(Function(p) Point(p.Value("pos"))(1)))
        For i = 0 To 4
            ' Each hinge joins geometry 2000 to the geomID of the piece at the same index.
            Assert.Equal("2000", hinges(i).Value("geom0"))
            Assert.Equal(pieces(i).Value("geomID"), hinges(i).Value("geom1"))
        Next
    End Sub

    <Fact>
    Public Sub RoundTabWritesBaseWithPiecesHingedInsideItsRim()
        Dim scene = Click(1, "Button2", "TextBox8=5 TextBox9=1 TextBox10=4 TextBox13=50", "RoundMagazine.phn")
        Assert.NotNull(scene)
        Dim found = Blocks(scene)
        Assert.Equal("10", found(0).Value("zDepth"))
        ' Skip(1) excludes the first block, the base, even if it is itself a Circle.
        Dim pieces = found.Skip(1).Where(Function(b) b.Key = "Circle").ToList()
        Dim hinges = found.Where(Function(b) b.Key = "Hinge").ToList()
        Dim expected = {New Double() {4, 0}, New Double() {0, 4}, New Double() {-4, 0}, New Double() {0, -4}}
        Assert.Equal(4, pieces.Count)
        For i = 0 To 3
            Dim pos = Point(pieces(i).Value("pos"))
            ' Precision 6 tolerates rounding in the computed positions.
            Assert.Equal(expected(i)(0), pos(0), 6)
            Assert.Equal(expected(i)(1), pos(1), 6)
            Assert.Equal(pos, Point(hinges(i).Value("pos")))
        Next
    End Sub

    <Fact>
    Public Sub FailedCheckShowsErrorCountAndWritesNothing()
        ' TextBox2=0 and an empty TextBox7 are the two errors; the only dialog is the message, so
        ' no file is saved.
        Dim scene = Click(0, "Button1", "TextBox1=10 TextBox2=0 TextBox3=1 TextBox4=5 TextBox7=", "LinerMagazine.phn")
        Assert.Null(scene)
        Assert.StartsWith("2個のエラー", message)
        Assert.Single(dialogs)
    End Sub
End Class
