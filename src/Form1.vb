''' <summary>
''' Builds a link-exchange HTML snippet and keeps a chained list of registered sites in url.ini. On
''' load, the fixed master_data list is filled and the title/URL pairs from url.ini are read into
''' tmp_data slots 1 to 10. On registration, the user's own title and URL go into slot 0, the
''' snippet is built from master_data and slots 1 to 10, and slots 0 to 9 are written back. Saving
''' starts at slot 0 but loading starts at slot 1, so each saved file puts its owner first and drops
''' the last inherited entry. The register button relies on the load handler having filled both
''' arrays first.
''' </summary>
Public Class Form1

    '-------------------------------------------------------------
    '　　　　　変数宣言
    '-------------------------------------------------------------
    '結果出力構造体
    Private Structure data
        Dim name As String
        Dim url As String
    End Structure
    ''' <summary>
    ''' Slot 0 holds this user's entry and slots 1 to 10 hold the entries read from url.ini; slot 11
    ''' is never touched.
    ''' </summary>
    Dim tmp_data(11) As data
    ''' <summary>
    ''' Indexes 0 to 9 are filled at load and emitted in the snippet's first row; index 10 stays
    ''' empty.
    ''' </summary>
    Dim master_data(10) As data

    '-------------------------------------------------------------
    '　　　　　フォームロード処理
    '-------------------------------------------------------------
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ローカル変数定義
        Dim i As Integer                    'ループ処理用
        ' A relative name, so it is resolved against the current working directory; the register
        ' button writes the same name.
        Dim filename As String = "url.ini"  '設定ファイル読込用
        Dim buf As String
        Dim objSR As System.IO.StreamReader

        ' Any exception, including an I/O error while reading, shows a generic message and leaves
        ' the arrays as far as they got.
        Try
            'データ構築
            master_data(0).name = "キャッシングカードローン消費者金融事業者融資ビジネスローンクレジットカード銀行口座開設申込み比較サイトFinanceHub.example"
            master_data(0).url = "http://financehub.example/"
            master_data(1).name = "比較検索サイトキャッシングローンクレジットカード金融生命保険自動車保険証券会社不動産新車中古車海外旅行CompareHub.example"
            master_data(1).url = "http://comparehub.example/"
            master_data(2).name = "株式投資証券会社投資信託FX外国為替証拠金取引商品先物取引投資顧問会社口座開設資料請求申込み比較サイトInvestHub.example"
            master_data(2).url = "http://investhub.example/"
            master_data(3).name = "情報商材起業ノウハウハウツーセミナー資格講座英会話教材教育スクール海外留学資料請求申込み比較サイトStudyHub.example"
            master_data(3).url = "http://studyhub.example/"
            master_data(4).name = "インターネットTV動画配信テレビアナウンサーキャスターCM広告モデルファッションモデルタレントVideoOne.example"
            master_data(4).url = "http://videoone.example/"
            master_data(5).name = "インターネットTV動画配信テレビアナウンサーキャスターCM広告モデルファッションモデルタレントVideoTwo.example"
            master_data(5).url = "http://videotwo.example/"
            master_data(6).name = "ショッピングモールセレクトショップセレブレディースビューティーファッション可愛いかわいいShopOne.example"
            master_data(6).url = "http://shopone.example/"
            master_data(7).name = "ショッピングモールセレクトショップセレブレディースビューティーファッション可愛いかわいいShopTwo.example"
            master_data(7).url = "http://shoptwo.example/"
            master_data(8).name = "ランキングサーチランキング検索エンジンTopList.example"
            master_data(8).url = "http://toplist.example/"
            master_data(9).name = "ランキングサーチランキング検索エンジンサイトアクセスランキング人気アイテム商品サービスランキングBestList.example"
            master_data(9).url = "http://bestlist.example/"
            '初期化...1番目には個人登録用データが、2番目以降には再配布データが入る
            For i = 0 To 10
                tmp_data(i).name = "未登録"
                tmp_data(i).url = "http://"
            Next
            '設定ファイル存在確認
            If System.IO.File.Exists(filename) = True Then
                'ファイルが存在していたとき（ファイルを開く）
                'エンコーディングを指定してStreamReaderオブジェクトを作成(Shift-JISテキストファイル)
                objSR = New System.IO.StreamReader(filename, System.Text.Encoding.GetEncoding("Shift-JIS"))
                '1行目にstreamreaderから取得したデータをセット
                '初期登録1名＋再配布9名分のデータを１行ずつ設定ファイルから読み込み
                For i = 1 To 10
                    '文字を読み込む
                    buf = objSR.ReadLine()
                    '開放するオブジェクトのチェック（タイトル用）
                    If buf Is Nothing Then
                        'nothingのときは閉じるメソッド実行後フィルコールをコールせず抜ける
                        Exit For
                    End If
                    '変数へ格納
                    tmp_data(i).name = buf

                    '文字を読み込む
                    buf = objSR.ReadLine()
                    '開放するオブジェクトのチェック（URL用）
                    If buf Is Nothing Then
                        'nothingのときは閉じるメソッド実行後フィルコールをコールせず抜ける
                        Exit For
                    End If
                    ' Example: a file saved by an earlier registration holds 10 pairs with its
                    ' owner first, so that owner lands in slot 1. If the file ends after a title
                    ' line, that slot keeps the placeholder URL, and slots after an early end keep
                    ' both placeholders.
                    tmp_data(i).url = buf
                Next i

                '閉じるメソッドを実行し明示的に閉じる
                objSR.Close()

                '再配布データがあるかないかチェック
                For i = 1 To 10
                    ' A slot counts as filled if either field differs from the placeholder, so a
                    ' lone title with no URL line still sets the label.
                    If (tmp_data(i).name = "未登録" And tmp_data(i).url = "http://") Then
                        'ない
                    Else
                        '再配布データがある
                        Labelver.Text = "再配布"
                        ' One filled slot is enough. When url.ini is missing, the Else branch sets
                        ' the same label text.
                        Exit For
                    End If
                Next

                'データの文字数オーバーチェック
                For i = 1 To 10
                    ' Matches the 50-character title limit of the register button; URLs read from
                    ' the file are not length-checked. Placeholder names are 3 characters, so
                    ' unread slots never fail this check.
                    If (tmp_data(i).name.Length > 50) Then
                        '異常終了
                        MessageBox.Show("設定ファイル『url.ini』が異常です。終了します。", "NETLINK")
                        ' Closing from the Load handler shows the message first; Exit For stops
                        ' checking the remaining slots.
                        Me.Close()
                        Exit For
                    End If
                Next

            Else
                'ファイルが存在していないとき
                Labelver.Text = "再配布"
            End If
        Catch ex As Exception
            '例外が発生したときの処理
            MessageBox.Show("エラーが発生しました。", "NETLINK")
            Exit Sub
        End Try
    End Sub

    '-------------------------------------------------------------
    '　　　　　登録ボタン処理
    '-------------------------------------------------------------
    Private Sub Button登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button登録.Click
        'ローカル変数定義
        Dim i As Integer
        Dim title As String
        Dim url As String
        ' Same relative name as in the load handler, so registering overwrites the file that was
        ' read.
        Dim filename As String = "url.ini"
        Dim objSW As System.IO.StreamWriter

        Try
            title = TextBoxタイトル.Text
            url = TextBoxURL.Text
            ' Checks run in order: empty title, title over 50 characters, empty URL, URL over 100
            ' characters. The first failure shows its message, and nothing is stored or written.
            ' Length counts characters, so full-width and half-width characters each count as one.
            If IsDBNull(TextBoxタイトル.Text) Or TextBoxタイトル.Text = "" Then
                MessageBox.Show("ホームページのタイトルを入力してください！", "NETLINK")
            ElseIf title.Length > 50 Then
                MessageBox.Show("ホームページのタイトルは全角５０文字以内で入力してください！", "NETLINK")
            ElseIf IsDBNull(TextBoxURL.Text) Or TextBoxURL.Text = "" Then
                MessageBox.Show("ホームページのURLを入力してください！", "NETLINK")
            ElseIf url.Length > 100 Then
                MessageBox.Show("ホームページのURLは半角100文字以内で入力してください！", "NETLINK")
            Else
                'データ登録
                tmp_data(0).name = TextBoxタイトル.Text
                ' Slot 0 is set only after every check passes; it goes into the file but not into
                ' the snippet.
                tmp_data(0).url = TextBoxURL.Text

                'HTMLコード生成
                TextBoxCODE.Clear()
                ' The table is 240 pixels wide, so ten 24-pixel cells per row match the 240-pixel
                ' banner in the middle row.
                TextBoxCODE.Text = "<TABLE BORDER=""0"" cellpadding=""0"" cellspacing=""0"" width=""240"" height=""82""><TR>" & vbCrLf

                For i = 0 To 9
                    ' Master names and URLs are fixed literals and are concatenated without
                    ' encoding.
                    TextBoxCODE.Text = TextBoxCODE.Text & "<TD><a href=""" & master_data(i).url & """ target=""_blank""><img name=""nl2"" src=""nl2.gif"" width=""24"" height=""11"" border=""0"" alt=""" & master_data(i).name & """ style=""margin:0px;""></a></TD>" & vbCrLf
                Next
                TextBoxCODE.Text = TextBoxCODE.Text & "</TR><TR>" & vbCrLf

                TextBoxCODE.Text = TextBoxCODE.Text & "<TD COLSPAN=""10""><a href=""./netlink.zip""><img name=""nl1"" src=""nl1.gif"" width=""240"" height=""60"" border=""0"" alt=""アクセスアップにネットリンク！今すぐダウンロード！！"" style=""margin:0px;""></a></TD>" & vbCrLf
                TextBoxCODE.Text = TextBoxCODE.Text & "</TR><TR>" & vbCrLf

                For i = 1 To 10
                    TextBoxCODE.Text = TextBoxCODE.Text & "<TD><a href=""" & System.Web.HttpUtility.HtmlAttributeEncode(tmp_data(i).url) & """ target=""_blank""><img name=""nl2"" src=""nl2.gif"" width=""24"" height=""11"" border=""0"" alt=""" & System.Web.HttpUtility.HtmlAttributeEncode(tmp_data(i).name) & """ style=""margin:0px;""></a></TD>" & vbCrLf
                Next
                TextBoxCODE.Text = TextBoxCODE.Text & "</TR></TABLE>" & vbCrLf

                '設定ファイル生成
                objSW = New System.IO.StreamWriter(filename, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Writes slots 0 to 9 as 20 lines of title/URL pairs. Slot 10 is not written, so
                ' the oldest inherited entry falls off the chain; the False argument overwrites
                ' the file.
                For i = 0 To 9
                    objSW.WriteLine(tmp_data(i).name) 'ファイルオブジェクト.WriteLineメソッド（行；）
                    objSW.WriteLine(tmp_data(i).url) 'ファイルオブジェクト.WriteLineメソッド（行；）
                Next
                '閉じる(Close)メソッドを明示的にコール
                objSW.Close()
            End If
        Catch ex As Exception
            '例外が発生したときの処理
            MessageBox.Show("エラーが発生しました。", "NETLINK")
            Exit Sub
        End Try
    End Sub

    '-------------------------------------------------------------
    '　　　　　操作説明ボタン処理
    '-------------------------------------------------------------
    Private Sub Button操作説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button操作説明.Click
        Try
            ' Uses the project's default Form2 instance rather than constructing a new form.
            Form2.Show()
        Catch ex As Exception
            '例外が発生したときの処理
            MessageBox.Show("エラーが発生しました。", "NETLINK")
            Exit Sub
        End Try
    End Sub


End Class
