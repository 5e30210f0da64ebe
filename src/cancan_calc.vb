''' <summary>
''' Calculates, for a chosen item, the success rate, material cost, sale price and chance of three
''' straight failures, from stats, a hammer choice, per-type skill levels, element and star options.
''' On load it reads the item table from zairyou.txt and the material price table from zairyou2.txt
''' into wpndata and zaidata. Nearly every control change ends in dex_luk_calc, which recomputes all
''' outputs and stores the rate in wpn_per for the 10-attempt simulation. Save and load keep the
''' control settings in bswsdata.txt and the edited prices in zairyou2.txt. While fileopenfrag is
''' set, recalculation and the buff handlers stand still so loading can set controls one by one.
''' </summary>
Public Class cancan_calc
    Inherits System.Windows.Forms.Form
#Region "変数"
    ''' <summary>
    ''' Bonus added to the rate by the kanasiki selection, indexed by its SelectedIndex; five
    ''' entries, so that list may offer at most five choices.
    ''' </summary>
    Private kanasiki_hosei(4) As Short
    ''' <summary>
    ''' Counts read as the first value of each data file; wpndata is filled at 1..wpn_max and
    ''' zaidata at 0..zai_max-1, so the files may hold at most 52 items and 31 materials.
    ''' </summary>
    Dim zai_max, wpn_max As Short
    ''' <summary>
    ''' Last success rate in percent from dex_luk_calc, kept so tencount can use it; 0 when the
    ''' settings give no chance.
    ''' </summary>
    Dim wpn_per As Single = 0
    ''' <summary>
    ''' True only while loadbutton sets controls from the file, so the change events it raises
    ''' neither recompute on half-loaded values nor add the buff bonuses on top of saved stats that
    ''' already include them.
    ''' </summary>
    Dim fileopenfrag As Boolean = False

    'アイテムデータ
    Private Structure wpn_data
        ''' <summary>
        ''' Picks which of wpnlv_0..wpnlv_6 supplies the skill term in dex_luk_calc; a value outside
        ''' 0-6 adds no skill term.
        ''' </summary>
        Public type As Short         '分類
        Public name As String        '武器名称
        Public atk As Short          '攻撃力
        ''' <summary>
        ''' Index into zaidata; when 0 or less the material's labels are hidden, yet the cost sum
        ''' still multiplies zaidata(zai1).price by zai1_no.
        ''' </summary>
        Public zai1 As Short
        Public zai1_no As Short
        Public zai2 As Short
        Public zai2_no As Short
        Public zai3 As Short
        Public zai3_no As Short
        ''' <summary>
        ''' 1, 2 or 3 choose the rate bonus (45/25/15), hammer cost (1000/3000/5000) and hammer
        ''' label; any other value adds none of these.
        ''' </summary>
        Public lv As Short
    End Structure
    ''' <summary>
    ''' Used from index 1; list row r shows wpndata(r + 1), and index 0 stays empty and is read only
    ''' while no row is selected.
    ''' </summary>
    Dim wpndata(52) As wpn_data

    '材料データ
    Private Structure zairyou_data
        Public name As String
        ''' <summary>
        ''' Entry 25 is the star material and 26-29 the four element materials picked by zokusei
        ''' index 1-4, so the table needs at least 30 entries.
        ''' </summary>
        Public price As Long
    End Structure
    Dim zaidata(30) As zairyou_data
#End Region

    ''' <summary>
    ''' Data must be loaded before the controls are set, because each assignment below raises a
    ''' change handler that reads wpndata and zaidata.
    ''' </summary>
    Private Sub initset(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        kanasiki_hosei = {0, 0, 3, 5, 10}
        ' Seeds Rnd from the clock, so 10本ノック does not repeat the same draws at every start.
        Randomize()

        ' Both loaders use file number 1, so each must close it before the next opens it.
        Call wpn_load()
        Call zai_load()

        wpnlist.Items.Clear()
        ' Row i - 1 of the list holds item i, matching the + 1 every handler adds to
        ' SelectedIndex.
        For i As Short = 1 To wpn_max
            wpnlist.Items.Add(wpndata(i).name)
        Next

        ' These assignments already fire handlers that recompute while the list has no selection,
        ' so wpnnum is 0 and the empty wpndata(0) is used until row 0 is chosen below.
        job.Value = 0
        wpnins.Value = 0
        dex1.Value = 1
        dex2.Value = 1
        luk1.Value = 1
        luk2.Value = 1
        kanasiki.SelectedIndex = 0

        ironlv.SelectedIndex = 0
        steellv.SelectedIndex = 0
        ellementlv.SelectedIndex = 0

        wpnlv_0.SelectedIndex = 0
        wpnlv_1.SelectedIndex = 0
        wpnlv_2.SelectedIndex = 0
        wpnlv_3.SelectedIndex = 0
        wpnlv_4.SelectedIndex = 0
        wpnlv_5.SelectedIndex = 0
        wpnlv_6.SelectedIndex = 0
        zokusei.SelectedIndex = 0
        star.SelectedIndex = 0
        rieki.SelectedIndex = 0
        ' Selecting row 0 fires wpnlist_SelectedIndexChanged, which fills the material labels and
        ' writes their prices into the cost boxes.
        wpnlist.SelectedIndex = 0
        kanasiki.SelectedIndex = 0
        rieki.SelectedIndex = 0

        ' Recomputes once more so outputs are shown even if a value above was already equal and
        ' raised no event.
        Call dex_luk_calc()
    End Sub

    Private Sub prgend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prgend.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Central recomputation: reads every input control, writes the stat sums, the three material
    ''' rates, the item rate, cost, price and triple-failure chance, and leaves the rate in wpn_per;
    ''' does nothing while fileopenfrag is set.
    ''' </summary>
    Private Sub dex_luk_calc()
        Dim per_cost As Single
        Dim stat_bonus As Single
        Dim wpnnum As Short

        If fileopenfrag = False Then
            ' With no selection SelectedIndex is -1, giving the empty slot 0.
            wpnnum = wpnlist.SelectedIndex + 1

            ' Both values are Decimal, so this is numeric addition shown as text.
            dex_sum.Text = dex1.Value + dex2.Value
            luk_sum.Text = luk1.Value + luk2.Value

            ' Example: job 50, dex 100 + 20, luk 30 + 0 gives 0.2 × 50 + 0.1 × 150 = 25.
            stat_bonus = 0.2 * job.Value + 0.1 * (dex1.Value + dex2.Value + luk1.Value + luk2.Value)
            If ironlv.SelectedIndex > 0 Then
                ' Example: bonus 25 and ironlv 3 give 25 + 45 + 15 = 85%; unlike the item rate
                ' these three are not capped at 100.
                Me.iron.Text = (stat_bonus + 45 + ironlv.SelectedIndex * 5) & "%"
            Else : Me.iron.Text = "0%"
            End If
            If steellv.SelectedIndex > 0 Then
                Me.steel.Text = (stat_bonus + 35 + steellv.SelectedIndex * 5) & "%"
            Else : Me.steel.Text = "0%"
            End If
            If ellementlv.SelectedIndex > 0 Then
                Me.ellementstone.Text = (stat_bonus + 15 + ellementlv.SelectedIndex * 5) & "%"
            Else : Me.ellementstone.Text = "0%"
            End If
            ' The item rate starts from the same stat bonus, then adds the hammer bonus and the
            ' flat wpnins value, takes 25 for an element and 15 per star, and adds the level
            ' bonus.
            wpn_per = stat_bonus
            ' Guards against -1 when nothing is selected, which would index before the array.
            If kanasiki.SelectedIndex >= 0 Then wpn_per += kanasiki_hosei(kanasiki.SelectedIndex)
            If wpnins.Value >= 0 Then wpn_per += wpnins.Value
            If zokusei.SelectedIndex > 0 Then wpn_per -= 25
            If star.SelectedIndex > 0 Then wpn_per -= star.SelectedIndex * 15
            If wpndata(wpnnum).lv = 1 Then
                wpn_per += 45
            Else
                If wpndata(wpnnum).lv = 2 Then
                    wpn_per += 25
                Else
                    If wpndata(wpnnum).lv = 3 Then wpn_per += 15
                End If
            End If

            'おぉ・・・・なんか嫌な感じ・・・
            If wpndata(wpnnum).type = 0 Then
                ' The item's type chooses its skill list; level 0 forces the rate to 0 whatever
                ' was added above, and each level adds 5.
                If wpnlv_0.SelectedIndex = 0 Then wpn_per = 0 Else wpn_per += wpnlv_0.SelectedIndex * 5
            Else : If wpndata(wpnnum).type = 1 Then
                    If wpnlv_1.SelectedIndex = 0 Then wpn_per = 0 Else wpn_per += wpnlv_1.SelectedIndex * 5
                Else : If wpndata(wpnnum).type = 2 Then
                        If wpnlv_2.SelectedIndex = 0 Then wpn_per = 0 Else wpn_per += wpnlv_2.SelectedIndex * 5
                    Else : If wpndata(wpnnum).type = 3 Then
                            If wpnlv_3.SelectedIndex = 0 Then wpn_per = 0 Else wpn_per += wpnlv_3.SelectedIndex * 5
                        Else : If wpndata(wpnnum).type = 4 Then
                                If wpnlv_4.SelectedIndex = 0 Then wpn_per = 0 Else wpn_per += wpnlv_4.SelectedIndex * 5
                            Else : If wpndata(wpnnum).type = 5 Then
                                    If wpnlv_5.SelectedIndex = 0 Then wpn_per = 0 Else wpn_per += wpnlv_5.SelectedIndex * 5
                                Else : If wpndata(wpnnum).type = 6 Then
                                        If wpnlv_6.SelectedIndex = 0 Then wpn_per = 0 Else wpn_per += wpnlv_6.SelectedIndex * 5
                                    End If
                                    '強引な終わり方・・・
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Example: bonus 25, kanasiki index 3 (+5), lv 1 (+45), skill level 3 (+15) gives 90.
            ' Zero or negative rates, such as three stars on a low bonus, take the else branch.
            If wpn_per > 0 Then
                ' The cap is applied before the price, so the price never divides by more than
                ' 100.
                If wpn_per > 100 Then wpn_per = 100
                ' Each material's price times its quantity, plus one star material per star.
                ' Example: 2 × 500 + 1 × 3000 with two stars at 1000 gives 1000 + 3000 + 2000 =
                ' 6000.
                per_cost = zaidata(wpndata(wpnnum).zai1).price * wpndata(wpnnum).zai1_no + zaidata(wpndata(wpnnum).zai2).price * wpndata(wpnnum).zai2_no + zaidata(wpndata(wpnnum).zai3).price * wpndata(wpnnum).zai3_no + zaidata(25).price * star.SelectedIndex
                ' An element adds one unit of zaidata(26..29), the same entry ellecost shows and
                ' edits.
                If zokusei.SelectedIndex > 0 Then per_cost += zaidata(25 + zokusei.SelectedIndex).price
                ' These hammer costs match the hummercost labels set in
                ' wpnlist_SelectedIndexChanged.
                If wpndata(wpnnum).lv = 1 Then
                    per_cost += 1000
                Else
                    If wpndata(wpnnum).lv = 2 Then
                        per_cost += 3000
                    Else
                        If wpndata(wpnnum).lv = 3 Then per_cost += 5000
                    End If
                End If
                ' Int drops the fraction of the Single sum for display.
                cost_sum.Text = Int(per_cost)
                ' Price covers the failures: cost / rate × 100, then the margin of 5% per rieki
                ' step. Example: cost 10000, rate 80, +10% gives 10000 / 80 × 100 × 1.1 = 13750.
                ' Worked in Decimal, multiplying first, so an exact price is not cut to one less.
                price.Text = Int(CDec(per_cost) * (100 + rieki.SelectedIndex * 5) / CDec(wpn_per))
            Else
                ' Resetting to 0 makes tencount never succeed; the blank cost also makes
                ' rieki_SelectedIndexChanged skip recomputing.
                wpn_per = 0
                cost_sum.Text = ""
                price.Text = ""
            End If

            ' Rounding comes after the price, so the price uses the unrounded rate.
            wpn_per = System.Math.Round(wpn_per, 1)
            ' At rate 0 the line below gives 100³ / 1000 = 1000, shown as 100%.
            sucper.Text = wpn_per & "%"
            ' Chance of three failures in a row, cut down to 0.1%. Example: rate 80 gives 0.2³ =
            ' 0.008, shown as 0.8%. Cubing 100 - rate keeps 70 exact, so 30% shows 34.3%.
            miss3per.Text = Int((100 - wpn_per) ^ 3 / 1000) / 10 & "%"
        End If
    End Sub

    ''' <summary>
    ''' Reads zairyou.txt from the working folder: the count, then per item the type, name, lv, atk
    ''' and three material index and quantity pairs, in this order, which differs from the
    ''' structure's field order.
    ''' </summary>
    Private Sub wpn_load()
        FileOpen(1, "zairyou.txt", OpenMode.Input)
        ' Items fill slots 1..wpn_max, so the count must not exceed 52.
        Input(1, wpn_max)
        For i As Short = 1 To wpn_max
            Input(1, wpndata(i).type)
            Input(1, wpndata(i).name)
            Input(1, wpndata(i).lv)
            Input(1, wpndata(i).atk)
            Input(1, wpndata(i).zai1)
            Input(1, wpndata(i).zai1_no)
            Input(1, wpndata(i).zai2)
            Input(1, wpndata(i).zai2_no)
            Input(1, wpndata(i).zai3)
            Input(1, wpndata(i).zai3_no)
        Next i
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads zairyou2.txt: the count, then a name and price per material into slots from 0;
    ''' savebutton writes the same layout, and loadbutton calls this again to pick up saved prices.
    ''' </summary>
    Private Sub zai_load()
        FileOpen(1, "zairyou2.txt", OpenMode.Input)
        Input(1, zai_max)
        For i As Short = 0 To zai_max - 1
            Input(1, zaidata(i).name)
            Input(1, zaidata(i).price)
        Next i
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Shows the materials, hammer and attack of the selected item, then renames and recomputes.
    ''' </summary>
    Private Sub wpnlist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlist.SelectedIndexChanged
        '選択された武器に必要な材料を設定する
        Dim wpnnum As Short
        ' After the list is cleared SelectedIndex is -1 and this reads slot 0.
        wpnnum = wpnlist.SelectedIndex + 1

        '材料の必要性確認とデータの選定
        If wpndata(wpnnum).zai1 > 0 Then
            zai1.Visible = True
            zai1cost.Visible = True
            zai1qt.Visible = True
            zai1.Text = zaidata(wpndata(wpnnum).zai1).name
            ' Setting this text raises zai1cost_TextChanged, which writes the same price back into
            ' zaidata and recomputes.
            zai1cost.Text = zaidata(wpndata(wpnnum).zai1).price
            zai1qt.Text = "×" & wpndata(wpnnum).zai1_no
        Else
            zai1.Visible = False
            zai1cost.Visible = False
            zai1qt.Visible = False
        End If

        If wpndata(wpnnum).zai2 > 0 Then
            zai2.Visible = True
            zai2cost.Visible = True
            zai2qt.Visible = True
            zai2.Text = zaidata(wpndata(wpnnum).zai2).name
            zai2cost.Text = zaidata(wpndata(wpnnum).zai2).price
            zai2qt.Text = "×" & wpndata(wpnnum).zai2_no
        Else
            zai2.Visible = False
            zai2cost.Visible = False
            zai2qt.Visible = False
        End If

        If wpndata(wpnnum).zai3 > 0 Then
            zai3.Visible = True
            zai3cost.Visible = True
            zai3qt.Visible = True
            zai3.Text = zaidata(wpndata(wpnnum).zai3).name
            zai3cost.Text = zaidata(wpndata(wpnnum).zai3).price
            zai3qt.Text = "×" & wpndata(wpnnum).zai3_no
        Else
            zai3.Visible = False
            zai3cost.Visible = False
            zai3qt.Visible = False
        End If

        ' An lv outside 1-3 leaves the previous hammer label and cost text in place.
        If wpndata(wpnnum).lv = 1 Then
            hummer.Text = "鋼鉄の金槌"
            hummercost.Text = "1000"
        Else
            If wpndata(wpnnum).lv = 2 Then
                hummer.Text = "黄金の金槌"
                hummercost.Text = "3000"
            Else
                If wpndata(wpnnum).lv = 3 Then
                    hummer.Text = "オリデオコンの金槌"
                    hummercost.Text = "5000"
                End If
            End If
        End If
        wpnatk.Text = "攻撃力 " & wpndata(wpnnum).atk
        ' Neither call depends on the other; both only read controls and the tables.
        Call wpnnaming()
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Builds the shown name as star prefix, bsname, の, element word, item name; example: star 2,
    ''' bsname A, zokusei 1, item X gives 強いAのファイアX.
    ''' </summary>
    Private Sub wpnnaming()
        Dim namebuff As String
        ' With no selection this reads the empty slot 0, whose name adds nothing.
        Dim wpnnum As Short = wpnlist.SelectedIndex + 1
        namebuff = ""

        If star.SelectedIndex = 1 Then
            namebuff = "プチ強い"
        Else
            If star.SelectedIndex = 2 Then
                namebuff = "強い"
            Else
                If star.SelectedIndex = 3 Then namebuff = "超強い"
            End If
        End If

        ' An empty bsname still leaves the の separator in the name.
        namebuff = namebuff & bsname.Text & "の"
        If zokusei.SelectedIndex = 1 Then
            namebuff = namebuff & "ファイア"
        Else
            If zokusei.SelectedIndex = 2 Then
                namebuff = namebuff & "アイス"
            Else
                If zokusei.SelectedIndex = 3 Then
                    namebuff = namebuff & "ウィンド"
                Else
                    If zokusei.SelectedIndex = 4 Then namebuff = namebuff & "アース"
                End If
            End If
        End If
        namebuff = namebuff & wpndata(wpnnum).name

        wpnname.Text = namebuff
    End Sub

    ''' <summary>
    ''' Each level change only triggers a recomputation; the level is read inside dex_luk_calc.
    ''' </summary>
    Private Sub ironlv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ironlv.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub steellv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles steellv.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub ellementlv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ellementlv.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Shows the cost of the element material zaidata(25 + index) and keeps an element and three
    ''' stars exclusive by lowering the stars to 2.
    ''' </summary>
    Private Sub zokusei_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zokusei.SelectedIndexChanged
        If zokusei.SelectedIndex > 0 Then
            ellecost.Visible = True
            ellecost.Text = zaidata(25 + zokusei.SelectedIndex).price

            If star.SelectedIndex = 3 Then
                ' This raises star_SelectedIndexChanged, which at 2 does not touch zokusei, so the
                ' two handlers do not call each other back and forth.
                star.SelectedIndex = 2
            End If
        Else
            ellecost.Visible = False
        End If

        Call wpnnaming()
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Shows the star material cost and count; three stars clear the element, the reverse of the
    ''' rule in zokusei_SelectedIndexChanged.
    ''' </summary>
    Private Sub star_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles star.SelectedIndexChanged
        If star.SelectedIndex > 0 Then
            starcost.Visible = True
            starqt.Visible = True
            starcost.Text = zaidata(25).price
            starqt.Text = "×" & star.SelectedIndex
        Else
            starcost.Visible = False
            starqt.Visible = False
        End If

        If star.SelectedIndex = 3 Then
            ' The zokusei handler then takes its index-0 branch, hides ellecost and leaves the
            ' stars alone.
            zokusei.SelectedIndex = 0
        End If

        Call wpnnaming()
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Each assignment raises its own handler, so the rate is recomputed once per skill list.
    ''' </summary>
    Private Sub all3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles all3.Click
        wpnlv_0.SelectedIndex = 3
        wpnlv_1.SelectedIndex = 3
        wpnlv_2.SelectedIndex = 3
        wpnlv_3.SelectedIndex = 3
        wpnlv_4.SelectedIndex = 3
        wpnlv_5.SelectedIndex = 3
        wpnlv_6.SelectedIndex = 3
    End Sub

    Private Sub kanasiki_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kanasiki.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnlv_0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlv_0.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnlv_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlv_1.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnlv_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlv_2.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnlv_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlv_3.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnlv_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlv_4.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnlv_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlv_5.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnlv_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnlv_6.SelectedIndexChanged
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Val of the blank cost text is 0, so a margin change while no rate is possible skips the
    ''' recomputation.
    ''' </summary>
    Private Sub rieki_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rieki.SelectedIndexChanged
        If Val(cost_sum.Text) > 0 Then Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Restores the controls in the exact order savebutton writes them; both files must exist
    ''' first.
    ''' </summary>
    Private Sub loadbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadbutton.Click
        Dim buff As Short
        Dim namebuff As String = ""

        If System.IO.File.Exists("bswsdata.txt") = False Or System.IO.File.Exists("zairyou2.txt") = False Then
            MessageBox.Show("ファイルが存在しません")
        Else
            If MessageBox.Show("データを読み込みます", "データ読み込み", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                ' Suppresses dex_luk_calc and the buff handlers while each control below raises
                ' its change event.
                fileopenfrag = True
                FileOpen(1, "bswsdata.txt", OpenMode.Input)
                Input(1, namebuff)
                bsname.Text = namebuff
                Input(1, buff)
                job.Value = buff
                Input(1, buff)
                wpnins.Value = buff
                Input(1, buff)
                dex1.Value = buff
                Input(1, buff)
                dex2.Value = buff
                Input(1, buff)
                luk1.Value = buff
                Input(1, buff)
                luk2.Value = buff
                Input(1, buff)
                kanasiki.SelectedIndex = buff
                Input(1, buff)
                wpnlv_0.SelectedIndex = buff
                Input(1, buff)
                wpnlv_1.SelectedIndex = buff
                Input(1, buff)
                wpnlv_2.SelectedIndex = buff
                Input(1, buff)
                wpnlv_3.SelectedIndex = buff
                Input(1, buff)
                wpnlv_4.SelectedIndex = buff
                Input(1, buff)
                wpnlv_5.SelectedIndex = buff
                Input(1, buff)
                wpnlv_6.SelectedIndex = buff
                Input(1, buff)
                ironlv.SelectedIndex = buff
                Input(1, buff)
                steellv.SelectedIndex = buff
                Input(1, buff)
                ellementlv.SelectedIndex = buff
                Input(1, buff)
                ' A nonzero number becomes True; savebutton stores True as -1 and False as 0.
                bless.Checked = buff
                Input(1, buff)
                gloria.Checked = buff
                Input(1, buff)
                gospel.Checked = buff
                FileClose(1)
                MessageBox.Show("データを読み込みました", "データ読み込み", MessageBoxButtons.OK)
                ' The flag must be cleared before the calls below, or dex_luk_calc would skip
                ' them.
                fileopenfrag = False
                ' Reloads prices so saved edits to material costs take effect, and shows them
                ' in the cost boxes.
                Call zai_load()
                ' Replays the handlers whose effects were suppressed, so labels, costs, name and
                ' outputs match the loaded settings; the passed sender and e are not used by them.
                Call wpnlist_SelectedIndexChanged(sender, e)
                Call zokusei_SelectedIndexChanged(sender, e)
                Call star_SelectedIndexChanged(sender, e)
                Call wpnnaming()
                Call dex_luk_calc()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the control settings in the order loadbutton reads them, then rewrites zairyou2.txt
    ''' with the current prices, including edits made in the cost boxes; any change to one order
    ''' must be made to the other.
    ''' </summary>
    Private Sub savebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebutton.Click
        Dim buff As Short

        If System.IO.File.Exists("bswsdata.txt") = False Or System.IO.File.Exists("zairyou2.txt") = False Then
            MessageBox.Show("ファイルが存在しません")
        Else
            If MessageBox.Show("データを保存します", "データ保存", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                FileOpen(1, "bswsdata.txt", OpenMode.Output)
                ' Write quotes the string and separates values with commas, the form Input reads
                ' back.
                Write(1, bsname.Text)
                buff = job.Value
                Write(1, buff)
                buff = wpnins.Value
                Write(1, buff)
                buff = dex1.Value
                Write(1, buff)
                buff = dex2.Value
                Write(1, buff)
                buff = luk1.Value
                Write(1, buff)
                buff = luk2.Value
                Write(1, buff)
                buff = kanasiki.SelectedIndex
                Write(1, buff)
                buff = wpnlv_0.SelectedIndex
                Write(1, buff)
                buff = wpnlv_1.SelectedIndex
                Write(1, buff)
                buff = wpnlv_2.SelectedIndex
                Write(1, buff)
                buff = wpnlv_3.SelectedIndex
                Write(1, buff)
                buff = wpnlv_4.SelectedIndex
                Write(1, buff)
                buff = wpnlv_5.SelectedIndex
                Write(1, buff)
                buff = wpnlv_6.SelectedIndex
                Write(1, buff)
                buff = ironlv.SelectedIndex
                Write(1, buff)
                buff = steellv.SelectedIndex
                Write(1, buff)
                buff = ellementlv.SelectedIndex
                Write(1, buff)
                ' Assigning True to a Short gives -1, which loadbutton turns back into True.
                buff = bless.Checked
                Write(1, buff)
                buff = gloria.Checked
                Write(1, buff)
                buff = gospel.Checked
                Write(1, buff)
                FileClose(1)

                FileOpen(1, "zairyou2.txt", OpenMode.Output)
                ' Same layout zai_load reads: count first, then a name and price per line.
                WriteLine(1, zai_max)
                For i As Short = 0 To zai_max - 1
                    WriteLine(1, zaidata(i).name, zaidata(i).price)
                Next i
                FileClose(1)
                MessageBox.Show("データを保存しました", "データ保存", MessageBoxButtons.OK)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first character of the text is tested as a digit, so 12x passes and Val stores 12;
    ''' the price goes into the shared zaidata entry, so every item using that material sees it and
    ''' savebutton saves it.
    ''' </summary>
    Private Sub zai1cost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zai1cost.TextChanged
        Dim wpnnum As Short
        wpnnum = wpnlist.SelectedIndex + 1
        If Char.IsNumber(zai1cost.Text) Then
            zaidata(wpndata(wpnnum).zai1).price = Val(zai1cost.Text)
        End If
        Call dex_luk_calc()
    End Sub

    Private Sub zai2cost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zai2cost.TextChanged
        Dim wpnnum As Short
        wpnnum = wpnlist.SelectedIndex + 1
        If Char.IsNumber(zai2cost.Text) Then
            zaidata(wpndata(wpnnum).zai2).price = Val(zai2cost.Text)
        End If
        Call dex_luk_calc()
    End Sub

    Private Sub zai3cost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zai3cost.TextChanged
        Dim wpnnum As Short
        wpnnum = wpnlist.SelectedIndex + 1
        If Char.IsNumber(zai3cost.Text) Then
            zaidata(wpndata(wpnnum).zai3).price = Val(zai3cost.Text)
        End If
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' The element entry is chosen by the current zokusei index, the same one dex_luk_calc adds.
    ''' </summary>
    Private Sub ellecost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ellecost.TextChanged
        If Char.IsNumber(ellecost.Text) Then
            zaidata(25 + zokusei.SelectedIndex).price = Val(ellecost.Text)
        End If
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Entry 25 is the star material, multiplied by the star count in dex_luk_calc.
    ''' </summary>
    Private Sub starcost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles starcost.TextChanged
        If Char.IsNumber(starcost.Text) Then
            zaidata(25).price = Val(starcost.Text)
        End If
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Checking adds 10 to dex2, capped at its Maximum; unchecking takes 10 off, floored at 0.
    ''' Setting dex2 already raises a recomputation through dex2_ValueChanged.
    ''' </summary>
    Private Sub bless_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bless.CheckedChanged
        If fileopenfrag = False Then
            If bless.Checked = True Then
                If dex2.Value < dex2.Maximum - 10 Then
                    dex2.Value += 10
                Else
                    dex2.Value = dex2.Maximum
                End If
            Else
                If dex2.Value > 10 Then
                    dex2.Value -= 10
                Else
                    dex2.Value = 0
                End If
            End If
            Call dex_luk_calc()
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as bless, with 30 on luk2.
    ''' </summary>
    Private Sub gloria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gloria.CheckedChanged
        If fileopenfrag = False Then
            If gloria.Checked = True Then
                If luk2.Value < luk2.Maximum - 30 Then
                    luk2.Value += 30
                Else
                    luk2.Value = luk2.Maximum
                End If
            Else
                If luk2.Value > 30 Then
                    luk2.Value -= 30
                Else
                    luk2.Value = 0
                End If
            End If
            Call dex_luk_calc()
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as bless, with 20 added to both dex2 and luk2, each capped and floored on its
    ''' own.
    ''' </summary>
    Private Sub gospel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gospel.CheckedChanged
        If fileopenfrag = False Then
            If gospel.Checked = True Then
                If dex2.Value < dex2.Maximum - 20 Then
                    dex2.Value += 20
                Else
                    dex2.Value = dex2.Maximum
                End If
                If luk2.Value < luk2.Maximum - 20 Then
                    luk2.Value += 20
                Else
                    luk2.Value = luk2.Maximum
                End If
            Else
                If dex2.Value > 20 Then
                    dex2.Value -= 20
                Else
                    dex2.Value = 0
                End If
                If luk2.Value > 20 Then
                    luk2.Value -= 20
                Else
                    luk2.Value = 0
                End If
            End If
            Call dex_luk_calc()
        End If
    End Sub

    Private Sub job_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles job.ValueChanged
        Call dex_luk_calc()
    End Sub

    Private Sub wpnins_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wpnins.ValueChanged
        Call dex_luk_calc()
    End Sub

    Private Sub dex1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dex1.ValueChanged
        Call dex_luk_calc()
    End Sub

    Private Sub luk1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles luk1.ValueChanged
        Call dex_luk_calc()
    End Sub

    Private Sub dex2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dex2.ValueChanged
        Call dex_luk_calc()
    End Sub

    Private Sub luk2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles luk2.ValueChanged
        Call dex_luk_calc()
    End Sub

    ''' <summary>
    ''' Only the name depends on this text, so no recomputation is needed.
    ''' </summary>
    Private Sub bsname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsname.TextChanged
        Call wpnnaming()
    End Sub

    ''' <summary>
    ''' Simulates ten attempts at the last computed rate.
    ''' </summary>
    Private Sub tencount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tencount.Click
        Dim success As Short = 0

        For i As Short = 1 To 10
            ' Rnd gives a value in [0, 1), so a draw in [0, 100) succeeds when below the rate:
            ' rate 100 always succeeds, rate 0 never, rate 90 about nine in ten.
            If wpn_per > Rnd() * 100 Then success += 1
        Next

        MessageBox.Show("10本中、" & success & "本成功しました。", "10本ノック", MessageBoxButtons.OK)
    End Sub
End Class
