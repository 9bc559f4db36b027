''' <summary>
''' Drives the main window through the FormTest helpers. Each test writes url.ini in Shift-JIS, then
''' starts Form1 so that its Load reads the file, and may fill the title and URL boxes and click the
''' register button. Results are read back from four places: the message box text, the version
''' label, the HTML in the code box and the rewritten url.ini. Cell and Rows rebuild the expected
''' markup, so the generated code can be compared row by row.
''' </summary>
Public Class Form1Tests
    Inherits FormTest

    Private Shared Function Register(form As Form1, title As String, url As String) As String
        ControlOf(form, "TextBoxタイトル").Text = title
        ControlOf(form, "TextBoxURL").Text = url
        ' Returns the text of the message box the click showed, or Nothing when registering showed
        ' none.
        Return CloseMessage(AddressOf CType(ControlOf(form, "Button登録"), Button).PerformClick)
    End Function

    Private Shared Function Cell(name As String, url As String) As String
        ' Expected markup of one sharer cell, with the URL in href and the name in alt, ending
        ' with CRLF.
        Return "<TD><a href=""" & url & """ target=""_blank""><img name=""nl2"" src=""nl2.gif"" width=""24"" height=""11"" border=""0"" alt=""" & name & """ style=""margin:0px;""></a></TD>" & vbCrLf
    End Function

    Private Shared Function Rows(form As Form1) As String()
        ' Splits the code at row boundaries: index 0 is the table header with the first row, 1 is
        ' the banner row and 2 is the sharer row that closes the table.
        Return ControlOf(form, "TextBoxCODE").Text.Split({"</TR><TR>" & vbCrLf}, StringSplitOptions.None)
    End Function

    <Fact>
    Public Sub StartOpensTheMainWindowWithShiftJisSharersInTheThirdRow()
        WriteUrlIni("山田のページ", "http://yamada.example/", "鈴木のページ", "http://suzuki.example/")
        Dim title As String = Nothing, label As String = Nothing, message As String = "", code As String() = Nothing

        RunProgram(Sub(form)
                       title = form.Text
                       label = ControlOf(form, "Labelver").Text
                       message = Register(form, "私のページ", "http://me.example/")
                       code = Rows(form)
                   End Sub)
        Assert.Equal("ＳＥＯ対策被リンク拡大ＮＥＴＬＩＮＫ", title)
        Assert.Equal("再配布", label)
        Assert.Null(message)
        Dim expected = Cell("山田のページ", "http://yamada.example/") & Cell("鈴木のページ", "http://suzuki.example/")
        ' The two written sharers fill slots 1 and 2, and slots 3 to 10 get the placeholder pair,
        ' which gives ten cells.
        For i = 3 To 10
            expected &= Cell("未登録", "http://")
        Next
        Assert.Equal(expected & "</TR></TABLE>" & vbCrLf, code(2))
    End Sub

    <Theory>
    <InlineData(Nothing, Nothing, "再配布")>
    <InlineData("未登録", "http://", "1.2")>
    <InlineData("山田のページ", "http://", "再配布")>
    Public Sub VersionLabelKeepsItsVersionOnlyWhenEverySlotIsDefault(firstName As String, firstUrl As String, label As String)
        ' With Nothing, url.ini is never written. Otherwise the file holds the given first pair
        ' plus nine placeholder pairs, twenty lines in all, and only the all-placeholder case
        ' shows the version.
        If firstName IsNot Nothing Then
            WriteUrlIni({firstName, firstUrl}.Concat(Enumerable.Repeat({"未登録", "http://"}, 9).SelectMany(Function(pair) pair)).ToArray())
        End If
        Assert.Equal(label, ControlOf(StartForm1(), "Labelver").Text)
    End Sub

    <Fact>
    Public Sub OverlongSharerNameClosesTheWindow()
        ' A 51-character name is one past the 50 that registering accepts, so Load shows the error
        ' and the window does not stay visible.
        WriteUrlIni("山田のページ", "http://yamada.example/", New String("長"c, 51), "http://long.example/")
        Dim form As Form1 = Nothing

        Assert.Equal("設定ファイル『url.ini』が異常です。終了します。", CloseMessage(Sub() form = StartForm1()))
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub RegisterWritesTheBannerTableAndMovesSharersDown()
        Dim sharers = Enumerable.Range(1, 10).Select(Function(i) {"サイト" & i, "http://site" & i & ".example/"}).ToArray()
        sharers(0) = {"<b>""A&B""</b>", "http://site1.example/?a=1&b=2"}
        WriteUrlIni(sharers.SelectMany(Function(pair) pair).ToArray())
        Dim title = New String("題"c, 50)
        ' 18 characters plus 82 makes a 100-character URL, and the title has 50, so both sit
        ' exactly at their limits and registering must succeed.
        Dim url = "http://me.example/" & New String("a"c, 82)
        Dim form = StartForm1()

        Assert.Null(Register(form, title, url))
        Dim code = Rows(form)
        Assert.Equal(3, code.Length)
        Assert.StartsWith("<TABLE BORDER=""0"" cellpadding=""0"" cellspacing=""0"" width=""240"" height=""82""><TR>" & vbCrLf & "<TD><a href=""http://financehub.example/""", code(0))
        ' Eleven pieces means ten nl2 images in the first row.
        Assert.Equal(11, code(0).Split({"src=""nl2.gif"" width=""24"" height=""11"""}, StringSplitOptions.None).Length)
        Assert.Equal("<TD COLSPAN=""10""><a href=""./netlink.zip""><img name=""nl1"" src=""nl1.gif"" width=""240"" height=""60"" border=""0"" alt=""アクセスアップにネットリンク！今すぐダウンロード！！"" style=""margin:0px;""></a></TD>" & vbCrLf, code(1))
        ' In the expected cell, <, the double quote and & are escaped but > is not. The other nine
        ' sharers follow in file order.
        Assert.Equal(Cell("&lt;b>&quot;A&amp;B&quot;&lt;/b>", "http://site1.example/?a=1&amp;b=2") & String.Concat(sharers.Skip(1).Select(Function(pair) Cell(pair(0), pair(1)))) & "</TR></TABLE>" & vbCrLf, code(2))

        ' The new entry goes on top and the tenth sharer is dropped, so the file keeps ten pairs.
        Dim expected = {title, url}.Concat(sharers.Take(9).SelectMany(Function(pair) pair))
        Assert.Equal(expected, File.ReadAllLines("url.ini", ShiftJis))
    End Sub

    <Theory>
    <InlineData("", "", "ホームページのタイトルを入力してください！")>
    <InlineData("題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題題", "", "ホームページのタイトルは全角５０文字以内で入力してください！")>
    <InlineData("私のページ", "", "ホームページのURLを入力してください！")>
    <InlineData("私のページ", "http://me.example/aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa", "ホームページのURLは半角100文字以内で入力してください！")>
    Public Sub RegisterReportsOnlyTheFirstBrokenRuleAndSavesNothing(title As String, url As String, message As String)
        WriteUrlIni("山田のページ", "http://yamada.example/")
        Dim before = File.ReadAllBytes("url.ini")
        Dim form = StartForm1()

        ' The second case also leaves the URL empty, yet the title-length message is expected, so
        ' the title rules are checked before the URL rules.
        Assert.Equal(message, Register(form, title, url))
        Assert.Equal("", ControlOf(form, "TextBoxCODE").Text)
        ' After a rejection the code box stays empty and url.ini is unchanged byte for byte.
        Assert.Equal(before, File.ReadAllBytes("url.ini"))
    End Sub
End Class
