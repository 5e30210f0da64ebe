' Each test starts the form as the program does, in a folder of its own that holds copies of the
' data files (the form reads and writes them by bare name), and drives it as a user would.
Public Class CalcTests
    ''' <summary>
    ''' Gives every test fresh copies of the three data files, so a save in one test never reaches
    ''' another. The current directory is process-wide, so a form built later without Start, as in
    ''' the restart test, reads and writes the same copies.
    ''' </summary>
    Private Shared Function Start() As cancan_calc
        ' GetRandomFileName yields a new name each call, so the folder is new and File.Copy below,
        ' which does not overwrite, finds no files in the way.
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        For Each name In {"zairyou.txt", "zairyou2.txt", "bswsdata.txt"}
            ' The sources are taken from the test binaries' folder, so the three files must be
            ' deployed beside the test assembly.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(dir, name))
        Next
        Directory.SetCurrentDirectory(dir)
        Dim form As New cancan_calc
        ' Showing the form raises its Load event, which the tests rely on: right after Start the
        ' weapon list is already filled and the first weapon selected.
        form.Show()
        Return form
    End Function

    ' The Friend controls, by name.
    Private Shared Function Ctl(form As Form, name As String) As Object
        ' Searches nested containers too, and throws if no control has that name. The Object
        ' result is late-bound, which lets tests write .Value, .Checked or .SelectedIndex without
        ' a cast.
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Runs act and answers every message box it opens with the given button; returns what the boxes
    ' said. Mono's message box keeps its text in the field msgbox_text.
    Private Shared Function Answer(act As Action, Optional button As DialogResult = DialogResult.OK) As List(Of String)
        Dim said As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread. It also ticks while a modal message box
        ' runs its own message loop, which is how boxes opened inside act get answered.
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    ' Skips the calculator itself, and skips a box already given a result but not
                    ' yet closed, which would otherwise be recorded twice.
                    If TypeOf box IsNot cancan_calc AndAlso box.Visible AndAlso box.DialogResult = DialogResult.None Then
                        said.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                        ' Setting DialogResult on a modal form closes it, so the call that opened
                        ' the box returns. Exit For answers one box per tick, and a box opened
                        ' right after it is caught on a later tick.
                        box.DialogResult = button
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        ' Runs synchronously; each box it opens blocks it until answered, so said is complete when
        ' act returns.
        act()
        ' Stops the timer so it cannot answer boxes opened by later steps of the test.
        timer.Dispose()
        Return said
    End Function

    <Fact>
    Public Sub StartListsEveryWeaponAndShowsTheFirstOnesMaterials()
        Using form = Start()
            Assert.Equal(37, form.wpnlist.Items.Count)
            Assert.Equal("ナックルダスター", form.wpnlist.Items(36))
            Assert.Equal(0, form.wpnlist.SelectedIndex)
            Assert.Equal("Black Smithのナイフ", form.wpnname.Text)
            Assert.Equal({"鉄", "200", "×1"}, {form.zai1.Text, form.zai1cost.Text, form.zai1qt.Text})
            ' A weapon that needs one material hides the second material row.
            Assert.False(form.zai2.Visible)
            Assert.Equal("鋼鉄の金槌", form.hummer.Text)
            Assert.Equal("攻撃力 17", form.wpnatk.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatusGivesTheSumsAndTheRefiningRates()
        Using form = Start()
            Ctl(form, "job").Value = 50
            Ctl(form, "dex1").Value = 99
            Ctl(form, "dex2").Value = 20
            ' 0.2 × 50 + 0.1 × (99 + 20 + 1 + 1) = 22.1
            Assert.Equal({"119", "2"}, {form.dex_sum.Text, form.luk_sum.Text})
            ' A refining level at index 0 gives 0% whatever the stats.
            Assert.Equal("0%", form.iron.Text)
            form.ironlv.SelectedIndex = 5
            form.steellv.SelectedIndex = 1
            form.ellementlv.SelectedIndex = 3
            ' Each rate is 22.1 plus a level bonus: 70 for iron index 5, 40 for steel index 1, and
            ' 30 for element index 3.
            Assert.Equal({"92.1%", "62.1%", "52.1%"}, {form.iron.Text, form.steel.Text, form.ellementstone.Text})
            form.steellv.SelectedIndex = 0
            Assert.Equal("0%", form.steel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BuffsRaiseAndLowerTheBonusWithinTheBox()
        Using form = Start()
            Dim dex2 = Ctl(form, "dex2"), luk2 = Ctl(form, "luk2")
            form.ironlv.SelectedIndex = 1
            ' Bless adds 10 to dex2 (1 to 11). Each point of dex adds 0.1, so iron at index 1 goes
            ' from 50.4% to 51.4%.
            Ctl(form, "bless").Checked = True
            Assert.Equal({11D, 1D}, {dex2.Value, luk2.Value})
            Assert.Equal({"12", "51.4%"}, {form.dex_sum.Text, form.iron.Text})
            Ctl(form, "bless").Checked = False
            Assert.Equal({1D, "50.4%"}, {dex2.Value, form.iron.Text})
            Ctl(form, "bless").Checked = True
            Ctl(form, "gloria").Checked = True
            ' Gloria adds 30 to luk2 only.
            Assert.Equal(31D, luk2.Value)
            Ctl(form, "gospel").Checked = True
            ' Gospel adds 20 to both boxes. Iron becomes 50 + 0.1 × (1 + 31 + 1 + 51) = 58.4%.
            Assert.Equal({31D, 51D}, {dex2.Value, luk2.Value})
            Assert.Equal("58.4%", form.iron.Text)
            dex2.Value = 15
            luk2.Value = 25
            Ctl(form, "gospel").Checked = False
            ' Gospel off takes 20 away but stops at 0: dex2 goes from 15 to 0, and luk2 from 25 to
            ' 5.
            Assert.Equal({0D, 5D}, {dex2.Value, luk2.Value})
            Ctl(form, "bless").Checked = False
            Ctl(form, "gloria").Checked = False
            Assert.Equal({0D, 0D}, {dex2.Value, luk2.Value})
            dex2.Value = 145
            luk2.Value = 125
            Ctl(form, "bless").Checked = True
            Ctl(form, "gloria").Checked = True
            ' Raises stop at 150: 145 + 10 and 125 + 30 both give 150, and gospel adds nothing
            ' more.
            Assert.Equal({150D, 150D}, {dex2.Value, luk2.Value})
            Ctl(form, "gospel").Checked = True
            Assert.Equal({150D, 150D}, {dex2.Value, luk2.Value})
            Ctl(form, "bless").Checked = False
            ' Bless off still takes its full 10 from 150, so the part lost at the cap is not given
            ' back.
            Assert.Equal(140D, dex2.Value)
        End Using
    End Sub

    <Fact>
    Public Sub WeaponRateFollowsSkillStudyAnvilAndLevel()
        Using form = Start()
            ' miss3per is the chance that three tries all fail, (1 − rate)³, so a 0% rate gives
            ' 100%.
            Assert.Equal({"0%", "100%"}, {form.sucper.Text, form.miss3per.Text})
            ' 0.2 × 48 + 0.4 = 10, + 15 for a level 3 weapon, + 5 for skill Lv1; 0.7³ = 0.343
            Ctl(form, "job").Value = 48
            form.wpnlist.SelectedItem = "グラディウス"
            form.wpnlv_0.SelectedIndex = 1
            Assert.Equal({"30%", "34.3%"}, {form.sucper.Text, form.miss3per.Text})
            Ctl(form, "job").Value = 0
            form.wpnlist.SelectedItem = "ナイフ"
            ' all3 sets all seven skill rows to index 3, which is skill Lv3.
            form.all3.PerformClick()
            For i = 0 To 6
                Assert.Equal(3, Ctl(form, "wpnlv_" & i).SelectedIndex)
            Next
            ' 0.4 from the stats, 45 for a level 1 weapon, 15 for skill Lv3
            Assert.Equal({"60.4%", "6.2%"}, {form.sucper.Text, form.miss3per.Text})
            Ctl(form, "wpnins").Value = 10
            Ctl(form, "kanasiki").SelectedIndex = 4
            ' 60.4 + 10 for study 10 + 10 for anvil index 4 = 80.4.
            Assert.Equal({"80.4%", "0.7%"}, {form.sucper.Text, form.miss3per.Text})
            Ctl(form, "kanasiki").SelectedIndex = 2
            ' Anvil index 2 gives 3, seven less than index 4.
            Assert.Equal("73.4%", form.sucper.Text)
            form.wpnlist.SelectedItem = "ダガー"
            ' The weapon's own bonus for ダガー is 20 below that for ナイフ, and for グラディウス (level 3) it
            ' is 30 below, matching 15 against 45.
            Assert.Equal("53.4%", form.sucper.Text)
            form.wpnlist.SelectedItem = "グラディウス"
            Assert.Equal("43.4%", form.sucper.Text)
            form.wpnlist.SelectedItem = "ナイフ"
            Ctl(form, "job").Value = 70
            Ctl(form, "dex1").Value = 99
            Ctl(form, "luk1").Value = 99
            ' 14 + 0.1 × 200 + 45 + 15 + 3 = 97, which already clamps after adding study 10 (107 →
            ' 100%), so misses are 0%.
            Assert.Equal({"100%", "0%"}, {form.sucper.Text, form.miss3per.Text})
        End Using
    End Sub

    <Fact>
    Public Sub EachWeaponTypeTakesItsOwnSkill()
        Using form = Start()
            ' The first weapon of each type, in the order of the skill rows wpnlv_0..wpnlv_6.
            Dim weapons = {"ナイフ", "ソード", "カタナ", "アックス", "クラブ", "ジャベリン", "ワグナク"}
            For type = 0 To 6
                form.wpnlist.SelectedItem = weapons(type)
                form.all3.PerformClick()
                Ctl(form, "wpnlv_" & type).SelectedIndex = 0
                ' With the weapon's skill row at index 0 the rate is 0% and the price box is
                ' empty. The other rows stay at index 3, so only the matching row counts.
                Assert.Equal(weapons(type) & " 0% ", weapons(type) & " " & form.sucper.Text & " " & form.price.Text)
                Ctl(form, "wpnlv_" & type).SelectedIndex = 1
                ' 0.4 + 45 for a level 1 weapon + 5 for skill Lv1 = 50.4. Any other row's Lv3
                ' would have given 60.4.
                Assert.Equal(weapons(type) & " 50.4%", weapons(type) & " " & form.sucper.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StarsAndElementTakeTheirShareAndNameTheWeapon()
        Using form = Start()
            form.all3.PerformClick()
            form.zokusei.SelectedIndex = 1
            ' An element costs 25 points: 60.4 → 35.4.
            Assert.Equal({"35.4%", "Black Smithのファイアナイフ"}, {form.sucper.Text, form.wpnname.Text})
            form.star.SelectedIndex = 2
            ' Two stars cost another 30 and use two star pieces.
            Assert.Equal({"5.4%", "強いBlack Smithのファイアナイフ", "×2"}, {form.sucper.Text, form.wpnname.Text, form.starqt.Text})
            form.star.SelectedIndex = 3
            ' Three stars clear the element, and the rate is 60.4 − 45 = 15.4.
            Assert.Equal(0, form.zokusei.SelectedIndex)
            Assert.Equal({"15.4%", "超強いBlack Smithのナイフ"}, {form.sucper.Text, form.wpnname.Text})
            form.zokusei.SelectedIndex = 4
            ' Picking an element while three stars are set drops the stars to two, so 60.4 − 30 −
            ' 25 = 5.4.
            Assert.Equal(2, form.star.SelectedIndex)
            Assert.Equal({"5.4%", "強いBlack Smithのアースナイフ"}, {form.sucper.Text, form.wpnname.Text})
            form.zokusei.SelectedIndex = 2
            form.star.SelectedIndex = 1
            form.bsname.Text = "鍛冶屋"
            ' The name is built from the star prefix, the smith name from bsname, the element and
            ' the weapon, and it follows a changed bsname.
            Assert.Equal("プチ強い鍛冶屋のアイスナイフ", form.wpnname.Text)
            form.zokusei.SelectedIndex = 3
            form.star.SelectedIndex = 0
            Assert.Equal("鍛冶屋のウィンドナイフ", form.wpnname.Text)
            Assert.False(form.starqt.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CostAndPriceCountMaterialsHammerStarsElementAndMargin()
        Using form = Start()
            form.all3.PerformClick()
            ' ナイフ: iron 200 and the level 1 hammer 1000, at 60.4%
            Assert.Equal({"1200", "1986"}, {form.cost_sum.Text, form.price.Text})
            form.rieki.SelectedIndex = 2
            ' Margin index 2 adds 10%: 1986.75 × 1.1 = 2185.4 → 2185.
            Assert.Equal("2185", form.price.Text)
            ' At 70%, +5%: 1200 / 70 × 100 × 1.05 = 1800 exactly
            Ctl(form, "job").Value = 48
            form.rieki.SelectedIndex = 1
            Assert.Equal("1800", form.price.Text)
            form.rieki.SelectedIndex = 0
            form.star.SelectedIndex = 2
            form.zokusei.SelectedIndex = 1
            Assert.Equal({"2500", "2000"}, {form.starcost.Text, form.ellecost.Text})
            ' 1200 + 2 stars × 2500 + 2000 = 8200.
            Assert.Equal("8200", form.cost_sum.Text)
            form.starcost.Text = "3000"
            form.ellecost.Text = "1500"
            ' Edited prices count at once: 1200 + 2 × 3000 + 1500 = 8700.
            Assert.Equal("8700", form.cost_sum.Text)
            form.star.SelectedIndex = 0
            form.zokusei.SelectedIndex = 0
            Assert.False(form.ellecost.Visible)
            form.zai1cost.Text = "300"
            Assert.Equal("1300", form.cost_sum.Text)
            For Each typed In {"x400", "", "-5"}
                form.zai1cost.Text = typed
                ' Text that is not a number, empty text and a negative number leave the sum at the
                ' last valid price.
                Assert.Equal("1300", form.cost_sum.Text)
            Next
            form.wpnlist.SelectedItem = "カッター"
            ' A typed price carries over to the next weapon: 25 × 300 + 1000 = 8500.
            Assert.Equal({"300", "×25", "8500"}, {form.zai1cost.Text, form.zai1qt.Text, form.cost_sum.Text})
            form.wpnlist.SelectedItem = "ダガー"
            ' This weapon takes a dearer hammer, 3000, so its materials come to 30000.
            Assert.Equal({"黄金の金槌", "3000", "33000"}, {form.hummer.Text, Ctl(form, "hummercost").Text, form.cost_sum.Text})
            Assert.False(form.zai2.Visible)
            form.wpnlist.SelectedItem = "クレイモア"
            Assert.Equal({"オリデオコンの金槌", "5000"}, {form.hummer.Text, Ctl(form, "hummercost").Text})
            Assert.Equal({"鋼鉄", "オリデオコン", "呪われたルビー", "×16"}, {form.zai1.Text, form.zai2.Text, form.zai3.Text, form.zai2qt.Text})
            Assert.True(form.zai3cost.Visible)
            ' A three-material weapon shows all three rows with their price boxes.
            Assert.Equal("158000", form.cost_sum.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TenTriesSucceedAtTheRate()
        Using form = Start()
            ' At the default 0% rate none of ten tries succeed, and one box reports it.
            Assert.Equal({"10本中、0本成功しました。"}, Answer(Sub() Ctl(form, "tencount").PerformClick()))
            Ctl(form, "job").Value = 70
            Ctl(form, "dex1").Value = 99
            Ctl(form, "luk1").Value = 99
            Ctl(form, "dex2").Value = 150
            form.all3.PerformClick()
            ' At 100% all ten succeed.
            Assert.Equal({"10本中、10本成功しました。"}, Answer(Sub() Ctl(form, "tencount").PerformClick()))
        End Using
        ' Two starts at 50.4% draw differently. Each runs on a new thread, where the VB runtime's
        ' random state is the one a new program starts with.
        Dim runs As New List(Of String)
        For run = 1 To 2
            Dim starter As New Threading.Thread(
                Sub()
                    Using form = Start()
                        form.wpnlv_0.SelectedIndex = 1
                        runs.Add(String.Join(" ", Answer(Sub()
                                                             For i = 1 To 10
                                                                 Ctl(form, "tencount").PerformClick()
                                                             Next
                                                         End Sub)))
                    End Using
                End Sub)
            ' Forms and message boxes need a single-threaded apartment.
            starter.SetApartmentState(Threading.ApartmentState.STA)
            starter.Start()
            ' Join keeps the runs one after the other, so runs is never written by two threads at
            ' once.
            starter.Join()
            ' Waits before the next start so the two runs do not begin at nearly the same moment.
            Threading.Thread.Sleep(100)
        Next
        Assert.NotEqual(runs(0), runs(1))
    End Sub

    <Fact>
    Public Sub SaveWritesTheSettingsAndPrices()
        Using form = Start()
            Ctl(form, "job").Value = 50
            Ctl(form, "bless").Checked = True
            form.wpnlv_2.SelectedIndex = 2
            form.ironlv.SelectedIndex = 4
            form.zai1cost.Text = "300"
            ' Saving asks first and then confirms, so two boxes are answered with OK.
            Assert.Equal({"データを保存します", "データを保存しました"}, Answer(Sub() form.savebutton.PerformClick()))
            ' Among the fields are job 50, dex2 11 with bless's 10 included, 2 for wpnlv_2 as the
            ' 11th field, 4 for ironlv, and −1 for the checked bless, which is VB's True as a
            ' number.
            Assert.Equal("""Black Smith"",50,0,1,11,1,1,0,0,0,2,0,0,0,0,4,0,0,-1,0,0,", File.ReadAllText("bswsdata.txt"))
            Dim prices = File.ReadAllLines("zairyou2.txt")
            Assert.Equal({"30", """なし"",0", """鉄"",300"}, {prices(0), prices(1), prices(2)})
            ' The first line holds 30, and 30 name,price lines follow it.
            Assert.Equal(31, prices.Length)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndLoadNeedBothFilesAndTheUsersYes()
        For Each missing In {"bswsdata.txt", "zairyou2.txt", ""}
            Using form = Start()
                ' An empty name deletes nothing and tests the case with both files present.
                If missing <> "" Then File.Delete(missing)
                Dim kept = If(missing = "bswsdata.txt", "zairyou2.txt", "bswsdata.txt")
                Dim before = File.ReadAllText(kept)
                Ctl(form, "job").Value = 50
                form.all3.PerformClick()
                form.zai1cost.Text = "300"
                ' Cancel at the confirm box must change nothing. With a file missing, the only box
                ' is the missing-file one.
                Dim said = Answer(Sub() form.savebutton.PerformClick(), DialogResult.Cancel)
                said.AddRange(Answer(Sub() form.loadbutton.PerformClick(), DialogResult.Cancel))
                If missing = "" Then
                    Assert.Equal({"データを保存します", "データを読み込みます"}, said)
                Else
                    Assert.Equal({"ファイルが存在しません", "ファイルが存在しません"}, said)
                    Assert.False(File.Exists(missing))
                End If
                ' Neither save nor load touches the file that was kept.
                Assert.Equal(before, File.ReadAllText(kept))
                Assert.Equal(50D, Ctl(form, "job").Value)
                ' The load did not reset the form: 300 + 1000 = 1300.
                Assert.Equal("1300", form.cost_sum.Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub LoadAfterRestartBringsBackTheSettingsAndSavedPrices()
        Using form = Start()
            form.bsname.Text = "鍛冶屋"
            Ctl(form, "job").Value = 45
            Ctl(form, "wpnins").Value = 7
            Ctl(form, "dex1").Value = 90
            Ctl(form, "luk1").Value = 30
            Ctl(form, "kanasiki").SelectedIndex = 3
            form.all3.PerformClick()
            form.wpnlv_0.SelectedIndex = 1
            form.wpnlv_1.SelectedIndex = 2
            form.wpnlv_6.SelectedIndex = 0
            form.ironlv.SelectedIndex = 1
            form.steellv.SelectedIndex = 2
            form.ellementlv.SelectedIndex = 5
            Ctl(form, "bless").Checked = True
            Ctl(form, "gospel").Checked = True
            form.zai1cost.Text = "500"
            Answer(Sub() form.savebutton.PerformClick())
            form.Close()
        End Using
        ' Made without Start, so it uses the folder and files the first form saved.
        Using form = New cancan_calc
            form.Show()
            ' Values changed before loading show that the load overwrites them: zai1cost with the
            ' saved 500, and starcost with 2500 from the price file.
            form.zai1cost.Text = "900"
            form.star.SelectedIndex = 1
            form.starcost.Text = "3000"
            Assert.Equal({"データを読み込みます", "データを読み込みました"}, Answer(Sub() form.loadbutton.PerformClick()))
            Assert.Equal({"500", "2500"}, {form.zai1cost.Text, form.starcost.Text})
            Assert.Equal("鍛冶屋", form.bsname.Text)
            ' dex2 is 1 + 10 for bless + 20 for gospel = 31, and luk2 is 1 + 20 = 21.
            Assert.Equal({45D, 7D, 90D, 31D, 30D, 21D}, {Ctl(form, "job").Value, Ctl(form, "wpnins").Value, Ctl(form, "dex1").Value, Ctl(form, "dex2").Value, Ctl(form, "luk1").Value, Ctl(form, "luk2").Value})
            Dim levels As New List(Of Integer) From {Ctl(form, "kanasiki").SelectedIndex, form.ironlv.SelectedIndex, form.steellv.SelectedIndex, form.ellementlv.SelectedIndex}
            For i = 0 To 6
                levels.Add(Ctl(form, "wpnlv_" & i).SelectedIndex)
            Next
            Assert.Equal({3, 1, 2, 5, 1, 2, 3, 3, 3, 3, 0}, levels)
            Assert.Equal({True, False, True}, {Ctl(form, "bless").Checked, Ctl(form, "gloria").Checked, Ctl(form, "gospel").Checked})
            ' 0.2 × 45 + 0.1 × (90 + 31 + 30 + 21) = 26.2; + 5 anvil + 7 study + 45 level 1 + 5 skill Lv1 - 15 star
            Assert.Equal({"73.2%", "4000"}, {form.sucper.Text, form.cost_sum.Text})
            ' Iron at index 1 is 26.2 + 50 = 76.2.
            Assert.Equal({"プチ強い鍛冶屋のナイフ", "76.2%"}, {form.wpnname.Text, form.iron.Text})
        End Using
    End Sub

    <Fact>
    Public Sub EndClosesTheForm()
        Using form = Start()
            form.prgend.PerformClick()
            ' Closing a form shown without ShowDialog disposes it; the Dispose at End Using then
            ' does nothing more.
            Assert.True(form.IsDisposed)
        End Using
    End Sub
End Class
