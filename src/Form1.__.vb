''' <summary>
''' A settings window where the user picks eleven colours and a working folder, kept in My.Settings.
''' On load, each of Panel1 to Panel11 is filled from its Color setting and the text box from
''' DirectoryPath. From then on the panels and the text box hold the pending edits: the colour
''' buttons, the browse button and the reset button change only what is on screen. Nothing reaches
''' the stored settings until the save button finds that the folder exists, copies the panels and
''' path back, saves and closes.
''' </summary>
Public Class FormSetting

    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    '                                          フォームロード
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub FormSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' テキストボックスに保存されているディレクトリパスを表示
        txtDirectory.Text = My.Settings.DirectoryPath
        ' Each panel is paired with one Color setting in a fixed order (Panel1 to Color渓 through
        ' Panel11 to Color済). BtnReset_Click and btnSave_Click use the same pairing, so changing
        ' it here alone would show or save a colour under the wrong setting.
        Panel1.BackColor = My.Settings.Color渓
        Panel2.BackColor = My.Settings.Color回
        Panel3.BackColor = My.Settings.Color森
        Panel4.BackColor = My.Settings.Color庭
        Panel5.BackColor = My.Settings.Color市
        Panel6.BackColor = My.Settings.Color白
        Panel7.BackColor = My.Settings.Color黒
        Panel8.BackColor = My.Settings.Colorエ
        Panel9.BackColor = My.Settings.Colorジ
        Panel10.BackColor = My.Settings.Color他
        Panel11.BackColor = My.Settings.Color済
        ' ver
        LblVer.Text = LblVer.Text & "." & GetBuildDate()

    End Sub
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    '                                          カラーボタン
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnColor1_Click(sender As Object, e As EventArgs) Handles btnColor1.Click
        ' All colour buttons share ColorDialog1, and nothing here sets its Color before showing
        ' it, so the dialog opens on the last colour picked by any button, not on this panel's
        ' colour. On Cancel the panel keeps its colour. On OK only the panel changes; My.Settings
        ' is untouched until save.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel1.BackColor = ColorDialog1.Color
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as btnColor1_Click, for Panel2.
    ''' </summary>
    Private Sub btnColor2_Click(sender As Object, e As EventArgs) Handles btnColor2.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel2.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub btnColor3_Click(sender As Object, e As EventArgs) Handles btnColor3.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel3.BackColor = ColorDialog1.Color
        End If
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, connects this to BtnColor4, so the differing
    ''' capitalisation between the method and the button has no effect.
    ''' </summary>
    Private Sub btnColor4_Click(sender As Object, e As EventArgs) Handles BtnColor4.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel4.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub BtnColor5_Click(sender As Object, e As EventArgs) Handles BtnColor5.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel5.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub BtnColor6_Click(sender As Object, e As EventArgs) Handles BtnColor6.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel6.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub BtnColor7_Click(sender As Object, e As EventArgs) Handles BtnColor7.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel7.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub BtnColor8_Click(sender As Object, e As EventArgs) Handles BtnColor8.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel8.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub BtnColor9_Click(sender As Object, e As EventArgs) Handles BtnColor9.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel9.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub BtnColor10_Click(sender As Object, e As EventArgs) Handles BtnColor10.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel10.BackColor = ColorDialog1.Color
        End If
    End Sub
    ''' <summary>
    ''' Same pattern again, for Panel11, the last of the eleven pairs.
    ''' </summary>
    Private Sub BtnColor11_Click(sender As Object, e As EventArgs) Handles BtnColor11.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Panel11.BackColor = ColorDialog1.Color
        End If
    End Sub

    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    '                                          色初期化
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        ' 現在のカラー設定を保存
        Dim currentColor渓 As Color = My.Settings.Color渓
        ' The eleven colours and the path are copied before Reset because Reset replaces every
        ' setting in memory with its default value. These locals are the only way to bring the
        ' earlier values back afterwards.
        Dim currentColor回 As Color = My.Settings.Color回
        Dim currentColor森 As Color = My.Settings.Color森
        Dim currentColor庭 As Color = My.Settings.Color庭
        Dim currentColor市 As Color = My.Settings.Color市
        Dim currentColor白 As Color = My.Settings.Color白
        Dim currentColor黒 As Color = My.Settings.Color黒
        Dim currentColorエ As Color = My.Settings.Colorエ
        Dim currentColorジ As Color = My.Settings.Colorジ
        Dim currentColor他 As Color = My.Settings.Color他
        Dim currentColor済 As Color = My.Settings.Color済
        Dim currentDirectoryPath As String = My.Settings.DirectoryPath

        ' デフォルトに戻す
        My.Settings.Reset()

        ' フォームのカラーを更新
        Panel1.BackColor = My.Settings.Color渓
        ' At this point the settings hold their defaults, so these reads put the defaults into the
        ' panels as pending edits, like colours picked with the buttons.
        Panel2.BackColor = My.Settings.Color回
        Panel3.BackColor = My.Settings.Color森
        Panel4.BackColor = My.Settings.Color庭
        Panel5.BackColor = My.Settings.Color市
        Panel6.BackColor = My.Settings.Color白
        Panel7.BackColor = My.Settings.Color黒
        Panel8.BackColor = My.Settings.Colorエ
        Panel9.BackColor = My.Settings.Colorジ
        Panel10.BackColor = My.Settings.Color他
        Panel11.BackColor = My.Settings.Color済

        ' フォームのテキストボックスを更新
        txtDirectory.Text = My.Settings.DirectoryPath

        ' 設定値は元に戻す（保存ボタンで確定する）
        My.Settings.Color渓 = currentColor渓
        ' The snapshot is written back, so My.Settings again holds what it held before the click.
        ' The panels and text box keep showing the defaults, and they become stored only if
        ' btnSave_Click copies them. Closing the form without saving keeps the earlier values.
        My.Settings.Color回 = currentColor回
        My.Settings.Color森 = currentColor森
        My.Settings.Color庭 = currentColor庭
        My.Settings.Color市 = currentColor市
        My.Settings.Color白 = currentColor白
        My.Settings.Color黒 = currentColor黒
        My.Settings.Colorエ = currentColorエ
        My.Settings.Colorジ = currentColorジ
        My.Settings.Color他 = currentColor他
        My.Settings.Color済 = currentColor済
        ' The path is restored like the colours, while txtDirectory keeps showing the default path
        ' until save or browse changes it.
        My.Settings.DirectoryPath = currentDirectoryPath
        ' Reset also wrote the defaults to the stored settings, so the restored values are stored
        ' again and what was saved stays until the save button.
        My.Settings.Save()
    End Sub
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    '                                          保存ボタン
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' ディレクトリパスの存在をチェック
        If IO.Directory.Exists(txtDirectory.Text) Then
            ' ディレクトリに進む設定を書く
            My.Settings.Color渓 = Panel1.BackColor
            ' Reached only when the text box names a folder that exists. An empty or mistyped path
            ' fails Directory.Exists, so no colour is written either: the colours and the path are
            ' saved together or not at all.
            My.Settings.Color回 = Panel2.BackColor
            My.Settings.Color森 = Panel3.BackColor
            My.Settings.Color庭 = Panel4.BackColor
            My.Settings.Color市 = Panel5.BackColor
            My.Settings.Color白 = Panel6.BackColor
            My.Settings.Color黒 = Panel7.BackColor
            My.Settings.Colorエ = Panel8.BackColor
            My.Settings.Colorジ = Panel9.BackColor
            My.Settings.Color他 = Panel10.BackColor
            My.Settings.Color済 = Panel11.BackColor
            ' The path is stored exactly as it appears in the text box, whether typed or chosen
            ' with btnBrowse_Click.
            My.Settings.DirectoryPath = txtDirectory.Text
            ' Save writes the in-memory values to the settings store, so they are read again by
            ' FormSetting_Load the next time the form opens.
            My.Settings.Save()

            ' The form closes only after a successful save. On the failing branch it stays open,
            ' so the panel colours and the path the user entered are not lost.
            Me.Close()
        Else
            ' Only the message is shown. The text box keeps the invalid path so the user can
            ' correct it or browse.
            MessageBox.Show("有効なフォルダを選択してください。")
        End If
    End Sub
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    '                                          参照ボタン
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        ' A new dialog is created on each click, so it carries no state from earlier clicks other
        ' than the starting folder set below.
        Dim folderBrowserDialog As New FolderBrowserDialog()

        ' 既存のパスがあれば、それを初期値として設定
        If IO.Directory.Exists(My.Settings.DirectoryPath) Then
            ' The starting folder comes from the stored setting, not from txtDirectory. A path
            ' that was browsed or typed but not yet saved is therefore not where the dialog opens.
            folderBrowserDialog.SelectedPath = My.Settings.DirectoryPath
        Else
            ' Used when the stored path is empty or no longer exists, since Directory.Exists
            ' returns False in both cases.
            folderBrowserDialog.SelectedPath = "C:\"
        End If

        ' On Cancel the text box keeps its current path. On OK the folder goes only into the text
        ' box; it is validated and stored later by btnSave_Click.
        If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
            ' No existence check is needed here because the dialog returns a folder the user
            ' picked. The check in btnSave_Click still covers typed paths.
            txtDirectory.Text = folderBrowserDialog.SelectedPath
        End If
    End Sub

    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    '                                                             バージョン情報
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    Private Function GetBuildDate() As String
        ' Reads the last-write time of the running assembly's file and formats it as six digits:
        ' two-digit year, month and day. FormSetting_Load appends this after a dot to LblVer's
        ' text, so the label shows the designer text followed by the file's date. The result
        ' depends on the file timestamp, not on any version number in the assembly.
        Return IO.File.GetLastWriteTime(Reflection.Assembly.GetExecutingAssembly().Location).ToString("yyMMdd")
    End Function
End Class
