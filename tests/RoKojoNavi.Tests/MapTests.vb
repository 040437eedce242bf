<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs run through Form1 and FormSetting as the program joins them, from the output folder
' that holds the shipped Room.csv and Map.csv.
Public Class MapTests

    ''' <summary>
    ''' Shared default instance, so a change saved in one test is seen by the others; the settings
    ''' test restores every property in its Finally block.
    ''' </summary>
    Private ReadOnly Settings As Global.RoKojoNavi.My.MySettings = Global.RoKojoNavi.My.MySettings.Default
    ''' <summary>
    ''' Every test file is written in Shift_JIS, and the assertions expect the loaders and ParseLog
    ''' to read that text back correctly.
    ''' </summary>
    Private ReadOnly SJis As Encoding = Encoding.GetEncoding("Shift_JIS")

    Private Shared Function ShowMap() As Form1
        ' The current directory is set before Form1 is built, so the form starts from the output
        ' folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim form As New Form1()
        form.Show()
        ' Pumps the message queue once so the form's startup work and layout have run before any
        ' cell is read.
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Cell(form As Form1, x As Integer, y As Integer) As Form1.CellPanel
        ' Column comes first, then row; the returned Control is narrowed to CellPanel without an
        ' explicit cast.
        Return form.TableLayoutPanel1.GetControlFromPosition(x, y)
    End Function

    Private Function NewFolder() As String
        ' Each call makes a new folder with a GUID name, so runs never share log or CSV files.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    End Function

    <Fact>
    Public Sub MapPaintsRoomsWithOutlinesAndLabels()
        Using form = ShowMap()
            ' [古い 森の泉] covers x 14..17, y 1..5; [石の回廊] ends beside it at (13,3).
            Dim corner = Cell(form, 14, 1)
            Assert.Equal(Settings.Color森, corner.BackColor)
            ' The array order is Top, Bottom, Left, Right, so the top-left corner draws only its
            ' top and left edges.
            Assert.Equal({True, False, True, False}, {corner.BorderTop, corner.BorderBottom, corner.BorderLeft, corner.BorderRight})
            Dim inner = Cell(form, 15, 3)
            Assert.Equal({False, False, False, False}, {inner.BorderTop, inner.BorderBottom, inner.BorderLeft, inner.BorderRight})
            Assert.Equal("泉", inner.CellText)
            Assert.True(Cell(form, 13, 3).BorderRight)
            Assert.Equal(Settings.Color回, Cell(form, 13, 3).BackColor)
            Assert.Equal(Color.Transparent, Cell(form, 40, 40).BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ParseLogPaintsClearedRoomsFromLogsSinceTheStart()
        Dim folder = NewFolder()
        Dim done = "の全てのモンスターが倒されました"
        Using form = ShowMap()
            Dim old = Path.Combine(folder, "old.txt")
            File.WriteAllText(old, "[深い玉座]" & done, SJis)
            ' Dated an hour back, before the form was shown, so the clear line in this file comes
            ' from before the start.
            File.SetLastWriteTime(old, Date.Now.AddHours(-1))
            File.WriteAllLines(Path.Combine(folder, "chat.txt"), {
                "[月の庭]" & done, "[古い 森の泉]" & done, "[北区 東の市場]" & done,
                "[無い部屋]" & done, "[北区 無い部屋]" & done, "[霧の渓流]に入りました"}, SJis)

            ' Rooms that are not on the map must be skipped without error, while the named rooms
            ' turn Color済.
            form.ParseLog(folder)

            Assert.Equal(Settings.Color済, Cell(form, 19, 3).BackColor)
            Assert.Equal(Settings.Color済, Cell(form, 15, 3).BackColor)
            Assert.Equal(Settings.Color済, Cell(form, 24, 3).BackColor)
            ' These two cells keep their base colours, because no clear line names their rooms.
            Assert.Equal(Settings.Colorジ, Cell(form, 25, 10).BackColor)
            Assert.Equal(Settings.Color渓, Cell(form, 3, 3).BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsDialogResetsSavesAndRepaintsTheMap()
        ' Records every setting by name, so the Finally block can put back the exact values.
        Dim saved = Settings.Properties.Cast(Of Configuration.SettingsProperty)().ToDictionary(Function(p) p.Name, Function(p) Settings(p.Name))
        Dim folder = NewFolder()
        Dim seen As New List(Of Object)
        Try
            Settings.Color森 = Color.Black
            Settings.Save()
            Using form = ShowMap()
                ' 設定 shows the dialog modally, so a timer works it from inside the dialog's loop.
                Dim timer As New Timer With {.Interval = 200}
                AddHandler timer.Tick,
                    Sub()
                        ' Stopped first, so the handler runs only once even if the dialog work is
                        ' slow.
                        timer.Stop()
                        Dim dlg = Application.OpenForms.OfType(Of FormSetting)().Single()
                        Try
                            seen.AddRange({dlg.Right, dlg.Top, dlg.txtDirectory.Text, dlg.Panel3.BackColor, dlg.LblVer.Text})
                            dlg.BtnReset.PerformClick()
                            ' After reset, only the dialog shows defaults; both the live and a
                            ' freshly loaded settings object still hold Black until Save.
                            seen.AddRange({dlg.Panel3.BackColor, dlg.txtDirectory.Text, Settings.Color森, New Global.RoKojoNavi.My.MySettings().Color森})
                            dlg.txtDirectory.Text = folder
                            dlg.btnSave.PerformClick()
                        Finally
                            ' Closing on failure ends the modal loop, so PerformClick below
                            ' returns instead of hanging.
                            If dlg.Visible Then dlg.Close()
                        End Try
                    End Sub
                timer.Start()
                ' Blocks inside ShowDialog until the timer handler closes the dialog.
                form.BtnSet.PerformClick()

                ' Expected label: the main assembly's last write time as two-digit year, month and
                ' day.
                Dim version = "Ver 0.1." & File.GetLastWriteTime(GetType(Form1).Assembly.Location).ToString("yyMMdd")
                Assert.Equal({form.Right, form.Top, saved("DirectoryPath"), Color.Black, version,
                              Color.LightGreen, ".", Color.Black, Color.Black}, seen.ToArray())
                ' Reload reads the stored values, which proves btnSave persisted them.
                Settings.Reload()
                Assert.Equal(Color.LightGreen, Settings.Color森)
                Assert.Equal(folder, Settings.DirectoryPath)
                ' Saving repaints the open map with the new colour without reopening the form.
                Assert.Equal(Color.LightGreen, Cell(form, 15, 3).BackColor)
            End Using
        Finally
            For Each kv In saved
                Settings(kv.Key) = kv.Value
            Next
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub CsvLoadersSkipShortAndBlankLinesAndTrimFields()
        Dim folder = NewFolder()
        Dim rooms = Path.Combine(folder, "Room.csv")
        ' The blank line, the whitespace line and the three-field line are dropped; a fifth field
        ' is ignored; the spaces around fields are trimmed.
        File.WriteAllLines(rooms, {"[甲], 4 , 5 ,森", "", "   ", "[乙],1,2", "[丙],6,7,回,x"}, SJis)
        Dim map = Path.Combine(folder, "Map.csv")
        File.WriteAllLines(map, {" 泉 ,,庭"}, SJis)
        ' Never shown; the loaders are called directly on the test files.
        Using form As New Form1()
            Dim entries = form.LoadRoomCsv(rooms)
            Assert.Equal({"[甲]", "[丙]"}, entries.Select(Function(r) r.strName))
            Assert.Equal({4, 5, "森"}, New Object() {entries(0).iX, entries(0).iY, entries(0).strColor})
            ' An empty field is kept as an empty string, so column positions hold.
            Assert.Equal({"泉", "", "庭"}, form.LoadMapCsv(map).Single())
        End Using
    End Sub

End Class
