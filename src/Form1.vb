' Draws a room map on a TableLayoutPanel grid and marks rooms as cleared by scanning text logs. On
' load, a CellPanel is placed in every grid cell, Room.csv is read into per-room coordinate lists
' keyed by space-free names, each room is filled with its base color, and Map.csv supplies the
' text drawn in each cell. Once the form is shown, a timer reads recent .txt logs from the
' configured folder and repaints each room named in a clear message with the 済 color. PaintRoom is
' the shared path for both base and cleared coloring, and reads the actual colors from application
' settings.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions



Public Class Form1

    'マップ情報
    Private gMapList As New Dictionary(Of String, NameAndPoint)
    ''' <summary>
    ''' Rows of cell text from Map.csv, indexed as (row)(column) to match the grid layout.
    ''' </summary>
    Private gMapCsv As New List(Of List(Of String))

    '部屋名情報
    Private gRoomCsv As New List(Of RoomEntry)

    ''' <summary>
    ''' Maps a one-character color code from Room.csv or the log parser to the name of the
    ''' My.Settings entry holding the real Color; PaintRoom ignores any code not listed here.
    ''' </summary>
    Private gColorTable As (String, String)() = {
        ("ジ", "Colorジ"),
        ("庭", "Color庭"),
        ("森", "Color森"),
        ("回", "Color回"),
        ("エ", "Colorエ"),
        ("渓", "Color渓"),
        ("市", "Color市"),
        ("白", "Color白"),
        ("黒", "Color黒"),
        ("他", "Color他"),
        ("済", "Color済")
    }

#Region "変数"
    ''' <summary>
    ''' Lower bound for log file timestamps when gType is 0, so logs written before this launch are
    ''' not counted.
    ''' </summary>
    Private gStartTime As Date

    ''' <summary>
    ''' Selects the time window in ParseLog: 0 means since startup, any other value means the last
    ''' three hours.
    ''' </summary>
    Private gType As Integer
#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' Runs after Load, so the grid and room data already exist when the timer starts firing
    ''' ParseLog.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        '起動時刻を保持
        gStartTime = Date.Now

        ''0:起動後抽出　収束種別クリア
        gType = 0

        'タイマー起動
        Timer1.Enabled = True

    End Sub

    ' フォーム上にセルパネルを作成して配置
    Private Sub InitializeGrid()

        ' TableLayoutPanel1の行数・列数を取得
        Dim rowCount As Integer = TableLayoutPanel1.RowCount
        Dim colCount As Integer = TableLayoutPanel1.ColumnCount

        ' レイアウトの再初期化前に一時停止（パフォーマンス向上）
        TableLayoutPanel1.SuspendLayout()

        ' 縦横ループでセルパネルを作成・追加
        For row As Integer = 0 To rowCount - 1
            For col As Integer = 0 To colCount - 1
                'CellPanelクラスのインスタンスを生成
                Dim cell As New CellPanel()
                'マージンを無しに
                cell.Margin = Padding.Empty
                ' Fill plus zero margin makes adjacent cells touch, so their individual border
                ' lines join into continuous room outlines.
                cell.Dock = DockStyle.Fill
                cell.BackColor = Color.Transparent

                ' 指定されたセル位置にコントロールとして追加
                TableLayoutPanel1.Controls.Add(cell, col, row)
            Next
        Next

        ' レイアウト再開
        TableLayoutPanel1.ResumeLayout()

    End Sub

    ''' <summary>
    ''' マス目に枠を描画する
    ''' 描画処理はセルパネル、ボーダー設定はロジックだと思うが
    ''' セルにすべて描画する案もあり。。
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint
        Dim g As Graphics = e.Graphics

        Dim rect As Rectangle = TableLayoutPanel1.ClientRectangle
        ' Shrinking by one keeps the right and bottom edges of the frame inside the client area
        ' instead of one pixel past it.
        rect.Width -= 1
        rect.Height -= 1

        ' 枠線のペンを定義（黒、幅2）
        Using pen As New Pen(Color.Black, 2)
            g.DrawRectangle(pen, rect)
        End Using

    End Sub

    ''' <summary>
    ''' フォームロード
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The grid must be populated first, because InitializeMaps looks up cells by position and
        ' silently skips any position without a CellPanel.
        InitializeGrid()
        InitializeMaps()

    End Sub

    Private Sub InitializeMaps()

        ' Temporary dictionary keyed by the raw name, so entries whose names differ only by spaces
        ' are still grouped separately here before the keys are normalized.
        Dim tDicMapList = New Dictionary(Of String, NameAndPoint)

        '部屋名CSVを読込（1パターン目）
        gRoomCsv = LoadRoomCsv("Room.csv")

        'マップCSVを読込（2パターン目）
        gMapCsv = LoadMapCsv("Map.csv")

        ''マップデータから部屋名データを作成

        ' Step 1: 部屋名CSVエントリをもとに、部屋名ごとの座標辞書を構築
        For Each tRoomEntry As RoomEntry In gRoomCsv
            Dim name = tRoomEntry.strName
            Dim x = tRoomEntry.iX
            Dim y = tRoomEntry.iY

            'ノードがなければ生成
            If Not tDicMapList.ContainsKey(name) Then
                ' Several Room.csv rows with the same name merge into one room; for example
                ' "[A],1,2,森" and "[A],2,2,森" give one entry with points (1,2) and (2,2).
                tDicMapList(name) = New NameAndPoint(name)
            End If
            tDicMapList(name).Points.Add(New MapPoint(x, y))
        Next

        ' Step 2: ハッシュキーに整形して gMapList に格納
        For Each tKeyValue In tDicMapList
            ' Dictionary.Add throws if two different names become identical once spaces are
            ' removed.
            Dim tHash = tKeyValue.Key.Replace(" ", "").Replace("　", "")  ' スペースをすべて削除してキー統一
            gMapList.Add(tHash, tKeyValue.Value)
        Next

        ''各部屋を着色していく

        '部屋の色を塗る
        For Each tRoomEntry As RoomEntry In gRoomCsv
            ' Called once per CSV row, so a room listed on several rows is repainted that many
            ' times with the same result.
            PaintRoom(tRoomEntry.strName, tRoomEntry.strColor)
        Next

        ''マップデータをマップに描画する

        Dim rowCount As Integer = TableLayoutPanel1.RowCount
        Dim colCount As Integer = TableLayoutPanel1.ColumnCount
        ' 縦横ループでセルパネルにテキストを設定
        For row As Integer = 0 To rowCount - 1
            For col As Integer = 0 To colCount - 1
                '配置済みのセルパネルを取得
                Dim cell As CellPanel = TryCast(TableLayoutPanel1.GetControlFromPosition(col, row), CellPanel)

                If cell IsNot Nothing Then
                    ' Map.csv must have at least as many rows and columns as the grid, or this
                    ' indexing throws.
                    cell.CellText = gMapCsv(row)(col)
                    cell.Invalidate()
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' ファイルを一時ファイルにコピーしてから全行を読み込む
    ''' </summary>
    ''' <param name="path"></param>
    ''' <returns></returns>
    Private Function ReadAllLinesSafe(path As String) As List(Of String)

        ' Reading from a copy lets the original log stay open by its writer; the copy overwrites
        ' any leftover .tmp from an earlier run.
        Dim tTmpPath As String = path & ".tmp"
        File.Copy(path, tTmpPath, True)

        Dim result As New List(Of String)

        Using fs As New FileStream(tTmpPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            ' Files are decoded as Shift_JIS, so Room.csv, Map.csv and logs must all use that
            ' encoding.
            Using sr As New StreamReader(fs, Encoding.GetEncoding("Shift_JIS"))
                While Not sr.EndOfStream
                    result.Add(sr.ReadLine())
                End While
            End Using
        End Using

        File.Delete(tTmpPath)
        Return result

    End Function

    ''' <summary>
    ''' 部屋名ファイルを読み込む
    ''' 部屋名,X座標,Y座標,色
    ''' </summary>
    ''' <param name="csvPath"></param>
    ''' <returns></returns>
    Public Function LoadRoomCsv(csvPath As String) As List(Of RoomEntry)

        Dim result As New List(Of RoomEntry)

        For Each tLine As String In ReadAllLinesSafe(csvPath)
            ' Blank lines are skipped, but any other line with fewer than four columns is dropped
            ' silently, while non-numeric coordinates make Integer.Parse throw.
            If String.IsNullOrWhiteSpace(tLine) Then Continue For

            Dim tColumns As String() = tLine.Split(",")

            If tColumns.Length >= 4 Then
                '部屋名
                Dim tName As String = tColumns(0).Trim()
                'X座標
                Dim tX As Integer = Integer.Parse(tColumns(1).Trim())
                'Y座標
                Dim tY As Integer = Integer.Parse(tColumns(2).Trim())
                '色コード
                Dim tColor As String = tColumns(3).Trim()

                ' X is used later as the grid column and Y as the grid row.
                result.Add(Form1.RoomEntry.Create(tName, tX, tY, tColor))
            End If
        Next

        Return result

    End Function


    ''' <summary>
    ''' マップファイルを読み込む
    ''' 部屋名,部屋名,部屋名,...
    ''' </summary>
    ''' <param name="csvPath"></param>
    ''' <returns></returns>
    Public Function LoadMapCsv(csvPath As String) As List(Of List(Of String))
        Dim result As New List(Of List(Of String))

        ' Unlike LoadRoomCsv, blank lines are kept; each becomes a row holding one empty string.
        For Each tLine As String In ReadAllLinesSafe(csvPath)
            'CSV読み込み
            Dim columns As List(Of String) = tLine.Split(",").Select(Function(s) s.Trim()).ToList()
            result.Add(columns)
        Next

        Return result
    End Function

    ''' <summary>
    ''' ログ解析
    '''  指定フォルダ内のログ(*.txt)から討伐済みの部屋を拾う
    '''  解析したデータを元に上記で塗りを行う
    '''  再度処理するので何度も呼ばれる想定
    ''' </summary>
    ''' <param name="folderPath"></param>
    Public Sub ParseLog(folderPath As String)

        'モード
        Dim tValidFrom As Date
        ' Only 0 is assigned in the shown code, so the since-startup window is what runs.
        If (gType = 0) Then
            '起動時から
            tValidFrom = gStartTime
        Else
            '直近3時間
            tValidFrom = Date.Now.AddHours(-3)
        End If

        ' ソート基準が存在する日付時刻なのであえて並行処理は使わない
        Dim FileInfos = Directory.GetFiles(folderPath, "*.txt", SearchOption.TopDirectoryOnly).
        Select(Function(f) New FileInfo(f)).
        Where(Function(fi) fi.LastWriteTime >= tValidFrom).
        OrderByDescending(Function(fi) fi.LastWriteTime).
        Take(50)

        ' Only the 50 most recently written qualifying files are scanned on each call; older ones
        ' inside the window are ignored.
        For Each fi In FileInfos
            ' ログ読込
            Dim lines = ReadAllLinesSafe(fi.FullName)

            ' Every matching line is painted regardless of order, so scanning backwards does not
            ' change the outcome; repeated clears of one room simply repaint it.
            For i As Integer = lines.Count - 1 To 0 Step -1
                Dim line = lines(i)

                If line.Contains("の全てのモンスターが倒されました") Then
                    ' Removing the message leaves whatever precedes it, and PaintRoom then
                    ' extracts only the first bracketed part of that text.
                    Dim room = line.Replace("の全てのモンスターが倒されました", "")
                    PaintRoom(room, "済")
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' 部屋名と色から地図を塗りつぶす
    ''' </summary>
    ''' <param name="aRoomName"></param>
    ''' <param name="aColor"></param>
    Private Sub PaintRoom(aRoomName As String, aColor As String)

        '[]内を抽出してマッチするものを取得
        Dim tMatch = Regex.Match(aRoomName, "\[(.*?)\]")
        ' Text without any [..] part, such as a plain name, is ignored entirely.
        If tMatch.Success Then

            '中身を抽出
            Dim tRoomName = tMatch.Groups(1).Value

            'そのままでヒットしない場合
            If Not gMapList.ContainsKey("[" & tRoomName & "]") Then
                'そもそもタグ内に半角・全角スペースが存在するパターン（削除して再検索）
                Dim tTagName = tRoomName.Replace(" ", "").Replace("　", "")
                ' Matches the space-free keys built in InitializeMaps; for example "[Foo Bar]" is
                ' found as "[FooBar]".
                If gMapList.ContainsKey("[" & tTagName & "]") Then
                    '削除してみたところヒットした
                    '常にタグ内にスペースを入れないパターンにする
                    tRoomName = tTagName
                Else
                    'スペース以降を抽出してみる
                    Dim tSubset = tRoomName.Split(New String() {" ", "　"}, StringSplitOptions.RemoveEmptyEntries)
                    ' With one or no words there is no last word distinct from the whole name, so
                    ' there is nothing further to try.
                    If tSubset.Length < 2 Then
                        '未定義パターン
                        Exit Sub
                    End If

                    '最後の1個をヒット検索
                    Dim tLastName As String = tSubset(tSubset.Length - 1)
                    ' Falls back to the last space-separated word; for "[North Wing Hall]" it
                    ' tries "[Hall]".
                    If Not gMapList.ContainsKey("[" & tLastName & "]") Then
                        '未定義パターン
                        Exit Sub
                    End If
                    'タグを置き換えてヒットしたとして処理を継続
                    tRoomName = tLastName
                End If
            End If

            '名前をタグ付きに再生成
            tRoomName = "[" & tRoomName & "]"

            '色判定
            If gColorTable.Any(Function(x) x.Item1 = aColor) Then

                ' Safe to index here because every branch above either confirmed this key or
                ' returned.
                Dim tRoom = gMapList(tRoomName)

                ' Points become "x,y" strings so neighbor checks are simple set lookups.
                Dim tPointSet = New HashSet(Of String)(
                                 tRoom.Points.
                                 Select(Function(p) $"{p.X},{p.Y}")
                               )

                For Each p In tRoom.Points
                    ' Points outside the grid return Nothing and are skipped.
                    Dim c As Control = TableLayoutPanel1.GetControlFromPosition(p.X, p.Y)
                    If c IsNot Nothing Then

                        ' The setting name comes from the color table, so a code such as "済" reads
                        ' the Color stored under "Color済".
                        Dim cellColor As Color = My.Settings(gColorTable.First(Function(x) x.Item1 = aColor).Item2)

                        Dim cm As CellPanel = c

                        ' 色が異なる場合のみ更新
                        If cm.BackColor <> cellColor Then
                            ' Setting BackColor invalidates the control, so skipping unchanged
                            ' colors avoids repainting every cell on each timer tick.
                            cm.BackColor = cellColor
                        End If

                        ' Each cell starts fully boxed; sides shared with another cell of the same
                        ' room are then cleared, leaving only the room's outline. For points (2,3)
                        ' and (3,3), the first loses its right border and the second its left.
                        cm.BorderTop = True
                        cm.BorderBottom = True
                        cm.BorderLeft = True
                        cm.BorderRight = True

                        ' 上に同じ座標を持つセルが存在する場合 → 上の境界線を消す
                        If tPointSet.Contains($"{p.X},{p.Y - 1}") Then
                            cm.BorderTop = False
                        End If

                        ' 下に同じ座標を持つセルが存在する場合 → 下の境界線を消す
                        If tPointSet.Contains($"{p.X},{p.Y + 1}") Then
                            cm.BorderBottom = False
                        End If

                        ' 左に同じ座標を持つセルが存在する場合 → 左の境界線を消す
                        If tPointSet.Contains($"{p.X - 1},{p.Y}") Then
                            cm.BorderLeft = False
                        End If

                        ' 右に同じ座標を持つセルが存在する場合 → 右の境界線を消す
                        If tPointSet.Contains($"{p.X + 1},{p.Y}") Then
                            cm.BorderRight = False
                        End If

                    End If
                Next

            End If
        End If

    End Sub

    ''' <summary>
    ''' 前回タイマーが存在していてもファイルは生きている
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Each tick rescans the whole window, so rooms already marked are painted again without
        ' harm.
        ParseLog(My.Settings.DirectoryPath)

    End Sub
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stops further ticks so ParseLog is not called while the form is being torn down.
        Timer1.Enabled = False

    End Sub

    Private Sub BtnSet_Click(sender As Object, e As EventArgs) Handles BtnSet.Click

        Dim tDlg As New FormSetting()
        tDlg.StartPosition = FormStartPosition.Manual

        ' Aligns the dialog's right edge with this form's right edge, level with its top.
        tDlg.Location = New Point(Me.Location.X + Me.Width - tDlg.Width, Me.Location.Y)

        tDlg.ShowDialog()
        tDlg.Dispose()

        '色設定が終わったらマップを更新
        For Each tRoomEntry As RoomEntry In gRoomCsv
            ' This restores every room's base color, including rooms already marked 済, until the
            ' next timer tick marks them again.
            PaintRoom(tRoomEntry.strName, tRoomEntry.strColor)
        Next

    End Sub

#End Region

#Region "内部クラス"

    ''' <summary>
    ''' セルパネル
    ''' </summary>
    Public Class CellPanel
        Inherits Panel

        ' 上下左右にボーダー（境界線）を表示するかどうか
        Public Property BorderTop As Boolean = False
        ''' <summary>
        ''' Plain properties with no Invalidate, so a changed flag shows only the next time the cell
        ''' repaints.
        ''' </summary>
        Public Property BorderBottom As Boolean = False
        Public Property BorderLeft As Boolean = False
        Public Property BorderRight As Boolean = False

        ' セル内に表示するテキスト（必要に応じて使用）
        Public Property CellText As String = ""

        ' パネルの描画処理を拡張
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' Draws the background first so the borders and text land on top of BackColor.
            MyBase.OnPaint(e) ' 基本描画（背景など）

            ' ボーダー描画用の黒ペンを生成
            Using pen As New Pen(Color.Black, 1)
                ' 各方向のボーダーが必要なら線を描画
                If BorderTop Then e.Graphics.DrawLine(pen, 0, 0, Width, 0)
                ' Bottom and right lines use Height - 1 and Width - 1 so they fall on the last
                ' visible pixel row and column.
                If BorderBottom Then e.Graphics.DrawLine(pen, 0, Height - 1, Width, Height - 1)
                If BorderLeft Then e.Graphics.DrawLine(pen, 0, 0, 0, Height)
                If BorderRight Then e.Graphics.DrawLine(pen, Width - 1, 0, Width - 1, Height)
            End Using

            ' テキストがある場合は中央に描画
            If Not String.IsNullOrEmpty(CellText) Then
                ' Centered both ways within the cell using the panel's own Font.
                Using sf As New StringFormat() With {
                    .Alignment = StringAlignment.Center,
                    .LineAlignment = StringAlignment.Center
                }
                    e.Graphics.DrawString(CellText, Font, Brushes.Black, ClientRectangle, sf)
                End Using
            End If

        End Sub

    End Class

    ''' <summary>
    ''' 座標クラス
    ''' </summary>
    Public Class MapPoint

        Public Property X As Integer
        Public Property Y As Integer

        Public Sub New(x As Integer, y As Integer)
            Me.X = x
            Me.Y = y
        End Sub

    End Class

    ''' <summary>
    ''' 部屋名と座標一覧
    ''' </summary>
    Public Class NameAndPoint

        Public Property Name As String
        Public Property Points As List(Of MapPoint)

        Public Sub New(name As String)
            Me.Name = name
            Me.Points = New List(Of MapPoint)
        End Sub

    End Class

    ''' <summary>
    ''' masterデータクラス
    ''' 部屋名,X座標,Y座標,色
    ''' </summary>
    Public Class RoomEntry

        Public Property strName As String      ' 部屋名
        Public Property iX As Integer          ' X座標
        Public Property iY As Integer          ' Y座標
        Public Property strColor As String     ' 色（表示色など）

        ' コンストラクタ（オプション）
        Private Sub New(aName As String, aX As Integer, aY As Integer, aColor As String)
            Me.strName = aName
            Me.iX = aX
            Me.iY = aY
            Me.strColor = aColor
        End Sub

        '↑のコンストラクタは隠蔽してるもので
        Public Shared Function Create(aName As String, aX As Integer, aY As Integer, aColor As String) As RoomEntry
            ' Callers outside the class build entries only through this method, since the
            ' constructor is private.
            Return New RoomEntry(aName, aX, aY, aColor)
        End Function

    End Class

#End Region

End Class
