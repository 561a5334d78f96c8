' Turns the editor's option radio buttons into shared style and deletion settings. It also points
' the six item, monster and monster-skill table objects at the paths typed into the text boxes,
' then rebuilds the menus, filter lists and locked fields to suit the chosen style. Config_On
' writes ItemStyle, MobStyle, MobskStyle and DeleteSub, and Form_Style reads ItemStyle and
' MobStyle to choose its branches, so its layout follows the radio buttons only after Config_On
' has run. Both routines clear each list before refilling it, so calling them again adds no
' duplicate entries. A runtime error in either one jumps to a handler that shows Err.Description
' in a message box and leaves the routine, so every step after the failing line is skipped.
Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form

    Private Sub Config_On()
        On Error GoTo Err_

        ' Each radio group is read with separate If tests rather than ElseIf. If no button is
        ' checked, the field keeps its earlier value, and if more than one were checked, the last
        ' test wins. The item and monster style numbers are set in pairs, and two of the choices
        ' share monster style 56.
        If Me.RadioAthena1.Checked Then
            ItemStyle = 21
            MobStyle = 57
        End If
        If Me.RadioAthena2.Checked Then
            ItemStyle = 20
            MobStyle = 56
        End If
        If Me.RadioAthena3.Checked Then
            ItemStyle = 19
            MobStyle = 56
        End If

        ' The monster-skill style does not depend on any radio button and is set to 18 on every
        ' call.
        MobskStyle = 18

        ' DeleteSub takes 1, 2 or 3 from the delete-mode radio group, and it keeps its earlier
        ' value when no button in that group is checked.
        If Me.RadioDelete1.Checked Then
            DeleteSub = 1
        End If
        If Me.RadioDelete2.Checked Then
            DeleteSub = 2
        End If
        If Me.RadioDelete3.Checked Then
            DeleteSub = 3
        End If

        ' Every table starts empty, so that one whose file is gone keeps no rows of an earlier load.
        DBItemEx = Nothing : DBItemEx2 = Nothing : DBMobEx = Nothing : DBMobEx2 = Nothing : DBMobSkEx = Nothing : DBMobSkEx2 = Nothing
        PointItem = Nothing : PointItem2 = Nothing : PointMob = Nothing : PointMob2 = Nothing : PointMobSk = Nothing : PointMobSk2 = Nothing

        ' Each path is copied from its text box exactly as typed, and this routine does not check
        ' for an empty or missing file. If one of these assignments raises an error, control jumps
        ' to Err_ and the paths after it are not set.
        DBItemEx.DBPath = Me.TextBox_ITEMDb.Text
        DBItemEx2.DBPath = Me.TextBox_ITEMDb2.Text
        DBMobEx.DBPath = Me.TextBox_MOBDb.Text
        DBMobEx2.DBPath = Me.TextBox_MOBDb2.Text
        DBMobSkEx.DBPath = Me.TextBox_MOBSKDb.Text
        DBMobSkEx2.DBPath = Me.TextBox_MOBSKDb2.Text
        Exit Sub
Err_:
        ' The handler reports the error and then returns normally, so the caller gets no sign that
        ' configuration stopped partway through.
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
    Private Sub Form_Style()
        '************************************************

        '排版相关
        On Error GoTo Err_
        ' Every menu and filter list is cleared before it is filled, so calling Form_Style again
        ' after a style change rebuilds the lists rather than adding a second set. Each entry's
        ' text starts with a two-digit code followed by its label.
        Me.ContextMenuStrip_ITEMType.Items.Clear()
        Me.ContextMenuStrip_ITEMType.Items.Add("00、药水类")
        Me.ContextMenuStrip_ITEMType.Items.Add("02、消耗物品")
        Me.ContextMenuStrip_ITEMType.Items.Add("03、一般物品")
        Me.ContextMenuStrip_ITEMType.Items.Add("04、武器")
        Me.ContextMenuStrip_ITEMType.Items.Add("05、防具")
        Me.ContextMenuStrip_ITEMType.Items.Add("06、卡片")
        Me.ContextMenuStrip_ITEMType.Items.Add("07、宠物蛋")
        Me.ContextMenuStrip_ITEMType.Items.Add("08、宠物饰品")
        Me.ContextMenuStrip_ITEMType.Items.Add("10、箭矢")

        Me.ContextMenuStrip_ITEMRefine.Items.Clear()
        Me.ContextMenuStrip_ITEMRefine.Items.Add("00、不可精炼")
        Me.ContextMenuStrip_ITEMRefine.Items.Add("01、可精炼")


        Me.ContextMenuStrip_ITEMGender.Items.Clear()
        Me.ContextMenuStrip_ITEMGender.Items.Add("00、男性")
        Me.ContextMenuStrip_ITEMGender.Items.Add("01、女性")
        Me.ContextMenuStrip_ITEMGender.Items.Add("02、通用")

        ' Job boxes 14, 22, 23 and 27 are unchecked before the style branch because the 19 and 20
        ' branches disable them. Boxes 31 and 32 are also disabled in those branches, but they are
        ' not unchecked here.
        With FrmITEMJob
            .CheckBox_ITEMJob14.Checked = False
            .CheckBox_ITEMJob22.Checked = False
            .CheckBox_ITEMJob23.Checked = False
            .CheckBox_ITEMJob27.Checked = False
        End With

        Me.ComboBox_ITEMFilter.Items.Clear()
        Me.ComboBox_ITEMFilter.Items.Add("00、编号名称")
        Me.ComboBox_ITEMFilter.Items.Add("03、道具类型")


        ' Setting SelectedIndex to 0 needs at least one item in the combo box. On an empty one the
        ' framework throws, the handler catches the error and the rest of the layout is skipped.
        Me.ComboBox_ITEMObject.SelectedIndex = 0
        Me.ComboBox_DropObject.SelectedIndex = 0

        Me.ListBox_Item.Items.Clear()
        Me.ListBox_ItemDrop.Items.Clear()

        ' The item style decides which fields are locked, how job boxes 25 to 32 are labelled and
        ' which extra filters follow the two common ones. A value other than 19, 20 or 21 matches
        ' no case, so the filter list keeps only its two common entries.
        Select Case ItemStyle
            Case 19
                '锁定或解锁、职业、位置、状态、（卸装）
                Me.TextBox_ITEMUpper.Text = "锁定！"
                Me.TextBox_ITEMUpper.Enabled = False
                Me.TextBox_ITEMUnequip_Script.Text = "此项无效，就此锁定！"
                Me.TextBox_ITEMUnequip_Script.Enabled = False

                '旧的职业分类名称
                With FrmITEMJob
                    .CheckBox_ITEMJob25.Text = "跆拳少年"
                    .CheckBox_ITEMJob26.Text = "拳圣"
                    .CheckBox_ITEMJob27.Text = "拳圣·2"
                    .CheckBox_ITEMJob28.Text = "灵媒"
                    .CheckBox_ITEMJob29.Text = "神枪手"
                    .CheckBox_ITEMJob30.Text = "忍者"
                    .CheckBox_ITEMJob31.Text = "～待定～"
                    .CheckBox_ITEMJob32.Text = "～待定～"
                    .CheckBox_ITEMJob14.Enabled = False
                    .CheckBox_ITEMJob22.Enabled = False
                    .CheckBox_ITEMJob23.Enabled = False
                    .CheckBox_ITEMJob27.Enabled = False
                    .CheckBox_ITEMJob31.Enabled = False
                    .CheckBox_ITEMJob32.Enabled = False
                End With

                '旧的过滤信息
                Me.ComboBox_ITEMFilter.Items.Add("13、装备位置")
                Me.ComboBox_ITEMFilter.Items.Add("18、使用效果")
                Me.ComboBox_ITEMFilter.Items.Add("19、装备效果")
            ' Style 20 differs from style 19 in two ways: it unlocks the upper field, and its last
            ' two filters use the codes 19 and 20 instead of 18 and 19.
            Case 20
                '精炼、洗练、状态、（卸装）
                Me.TextBox_ITEMUpper.Text = ""
                Me.TextBox_ITEMUpper.Enabled = True
                Me.TextBox_ITEMUnequip_Script.Text = "此项无效，就此锁定！"
                Me.TextBox_ITEMUnequip_Script.Enabled = False

                '旧的职业分类名称
                With FrmITEMJob
                    .CheckBox_ITEMJob25.Text = "跆拳少年"
                    .CheckBox_ITEMJob26.Text = "拳圣"
                    .CheckBox_ITEMJob27.Text = "拳圣·2"
                    .CheckBox_ITEMJob28.Text = "灵媒"
                    .CheckBox_ITEMJob29.Text = "神枪手"
                    .CheckBox_ITEMJob30.Text = "忍者"
                    .CheckBox_ITEMJob31.Text = "～待定～"
                    .CheckBox_ITEMJob32.Text = "～待定～"
                    .CheckBox_ITEMJob14.Enabled = False
                    .CheckBox_ITEMJob22.Enabled = False
                    .CheckBox_ITEMJob23.Enabled = False
                    .CheckBox_ITEMJob27.Enabled = False
                    .CheckBox_ITEMJob31.Enabled = False
                    .CheckBox_ITEMJob32.Enabled = False
                End With

                '旧的过滤信息
                Me.ComboBox_ITEMFilter.Items.Add("13、装备位置")
                Me.ComboBox_ITEMFilter.Items.Add("19、使用效果")
                Me.ComboBox_ITEMFilter.Items.Add("20、装备效果")
            ' Style 21 adds one more item type, code 11, after the common nine, and it unlocks the
            ' unequip script box. It also re-enables the job boxes that the other two styles
            ' disable. Its equip-location filter uses code 14 instead of 13, and it adds a fourth
            ' filter with code 21.
            Case 21
                '精炼、神装、状态、（卸装）
                '修正、多了一个卸装状态。
                Me.TextBox_ITEMUpper.Text = ""
                Me.TextBox_ITEMUpper.Enabled = True

                Me.ContextMenuStrip_ITEMType.Items.Add("11、宠物饲料")


                '原来陷阱没有装备和卸装，第三代多了
                Me.TextBox_ITEMUnequip_Script.Text = ""
                Me.TextBox_ITEMUnequip_Script.Enabled = True

                '旧的职业分类名称
                With FrmITEMJob
                    .CheckBox_ITEMJob25.Text = "神枪手"
                    .CheckBox_ITEMJob26.Text = "忍者"
                    .CheckBox_ITEMJob27.Text = "圣诞造型"
                    .CheckBox_ITEMJob28.Text = "～待定～"
                    .CheckBox_ITEMJob29.Text = "～待定～"
                    .CheckBox_ITEMJob30.Text = "～待定～"
                    .CheckBox_ITEMJob31.Text = "～待定～"
                    .CheckBox_ITEMJob32.Text = "～待定～"

                    .CheckBox_ITEMJob14.Enabled = True
                    .CheckBox_ITEMJob22.Enabled = True
                    .CheckBox_ITEMJob23.Enabled = True
                    .CheckBox_ITEMJob27.Enabled = True
                    .CheckBox_ITEMJob31.Enabled = True
                    .CheckBox_ITEMJob32.Enabled = True
                End With

                '旧的过滤信息
                Me.ComboBox_ITEMFilter.Items.Add("14、装备位置")
                Me.ComboBox_ITEMFilter.Items.Add("19、使用效果")
                Me.ComboBox_ITEMFilter.Items.Add("20、装备效果")
                '原来陷阱没有装备和卸装，第三代多了
                Me.ComboBox_ITEMFilter.Items.Add("21、卸装效果")
        End Select
        ' Index 0 selects the first common entry, whichever branch ran.
        Me.ComboBox_ITEMFilter.SelectedIndex = 0

        '魔物排版
        '************************************************

        Me.ContextMenuStrip_MOBScale.Items.Clear()
        Me.ContextMenuStrip_MOBScale.Items.Add("00、小型")
        Me.ContextMenuStrip_MOBScale.Items.Add("01、中型")
        Me.ContextMenuStrip_MOBScale.Items.Add("02、大型")


        Me.ContextMenuStrip_MOBRace.Items.Clear()
        Me.ContextMenuStrip_MOBRace.Items.Add("00、无形")
        Me.ContextMenuStrip_MOBRace.Items.Add("01、不死")
        Me.ContextMenuStrip_MOBRace.Items.Add("02、动物")
        Me.ContextMenuStrip_MOBRace.Items.Add("03、植物")
        Me.ContextMenuStrip_MOBRace.Items.Add("04、昆虫")
        Me.ContextMenuStrip_MOBRace.Items.Add("05、鱼贝")
        Me.ContextMenuStrip_MOBRace.Items.Add("06、恶魔")
        Me.ContextMenuStrip_MOBRace.Items.Add("07、人形")
        Me.ContextMenuStrip_MOBRace.Items.Add("08、天使")
        Me.ContextMenuStrip_MOBRace.Items.Add("09、龙族")


        Me.ComboBox_MOBFilter.Items.Clear()
        Me.ComboBox_MOBFilter.Items.Add("00、编号名称")


        Me.ListBox_Mob.Items.Clear()

        ' Styles 56 and 57 add the same four monster filters, but style 57's codes are each one
        ' higher, 22 to 25 instead of 21 to 24. Only style 57 leaves the IName box editable, and
        ' any other value adds none of these filters.
        Select Case MobStyle
            Case 56
                Me.TextBox_MOBIName.Text = "此项无效，就此锁定！"
                Me.TextBox_MOBIName.Enabled = False
                Me.ComboBox_MOBFilter.Items.Add("21、魔物体型")
                Me.ComboBox_MOBFilter.Items.Add("22、魔物种族")
                Me.ComboBox_MOBFilter.Items.Add("23、魔物属性")
                Me.ComboBox_MOBFilter.Items.Add("24、魔物模式")
            Case 57
                Me.TextBox_MOBIName.Text = ""
                Me.TextBox_MOBIName.Enabled = True
                Me.ComboBox_MOBFilter.Items.Add("22、魔物体型")
                Me.ComboBox_MOBFilter.Items.Add("23、魔物种族")
                Me.ComboBox_MOBFilter.Items.Add("24、魔物属性")
                Me.ComboBox_MOBFilter.Items.Add("25、魔物模式")
        End Select

        ' The drop filter is added after the branch, so it is always the last entry, and its code
        ' is ** rather than a number.
        Me.ComboBox_MOBFilter.Items.Add("**、掉落道具")
        Me.ComboBox_MOBFilter.SelectedIndex = 0


        ' Each monster-skill menu entry is a keyword, padded with spaces to line up with the
        ' others, followed by a bar and a label.
        Me.ContextMenuStrip_MOBSKSTATE.Items.Clear()
        Me.ContextMenuStrip_MOBSKSTATE.Items.Add("any    | 随时")
        Me.ContextMenuStrip_MOBSKSTATE.Items.Add("idle   | 待机")
        Me.ContextMenuStrip_MOBSKSTATE.Items.Add("walk   | 移动")
        Me.ContextMenuStrip_MOBSKSTATE.Items.Add("attack | 攻击")
        Me.ContextMenuStrip_MOBSKSTATE.Items.Add("dead   | 死亡")
        Me.ContextMenuStrip_MOBSKSTATE.Items.Add("loot   | 捡物")
        Me.ContextMenuStrip_MOBSKSTATE.Items.Add("chase  | 追击")

        Me.ContextMenuStrip_MOBSKtarget.Items.Clear()
        Me.ContextMenuStrip_MOBSKtarget.Items.Add("target  | 攻击对手")
        Me.ContextMenuStrip_MOBSKtarget.Items.Add("self    | 自己判断")
        Me.ContextMenuStrip_MOBSKtarget.Items.Add("friend  | 队友")
        Me.ContextMenuStrip_MOBSKtarget.Items.Add("around1 | 自己周围9格")
        Me.ContextMenuStrip_MOBSKtarget.Items.Add("around2 | 自己周围25格")
        Me.ContextMenuStrip_MOBSKtarget.Items.Add("around3 | 自己周围49格")
        Me.ContextMenuStrip_MOBSKtarget.Items.Add("around4 | 自己周围81格")

        Me.ContextMenuStrip_MOBSKcancelable.Items.Clear()
        Me.ContextMenuStrip_MOBSKcancelable.Items.Add("yes | 可以")
        Me.ContextMenuStrip_MOBSKcancelable.Items.Add("no  | 不可以")

        Me.ContextMenuStrip_MOBSKcondition_type.Items.Clear()
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("always            | 无条件")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("myhpltmaxrate     | 自身HP低于 n% 时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("mystatuson        | 当开始异常状态时(条件値)")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("mystatusoff       | 当结束异常状态时(条件値)")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("friendhpltmaxrate | 友军(一起攻击玩家的魔物)HP降低到 n% 时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("friendstatuson    | 友军开始异常状态时(条件値)")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("friendstatusoff   | 友军结束异常状态时(条件値)")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("attackpcgt        | 受到此数量攻击时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("attackpcge        | 受到此数量以上攻击时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("slavelt           | 当所有召唤出的跟班部分死亡时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("slavele           | 当所有召唤出的跟班全部死亡时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("closedattacked    | 被近身攻击时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("longrangeattacked | 被远程攻击时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("skillused         | 被使用技能时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("casttargeted      | 当玩家处于念咒范围内")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("targethpgtmaxrate | 攻击对象的HP超过％时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("targethpltmaxrate | 攻击对象的HP低于％时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("targetstatuson    | 攻击对象开始异常状态时(条件値)")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("targetstatusoff   | 攻击对象结束异常状态时(条件値)")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("targethpgt        | 攻击对象的HP超过指定值时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("targethplt        | 攻击对象的HP低于指定值时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("masterhpgtmaxrate | boss的HP超过％时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("masterhpltmaxrate | boss的HP低于％时")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("masterstatuson    | boss开始异常状态时(条件値)")
        Me.ContextMenuStrip_MOBSKcondition_type.Items.Add("masterstatusoff   | boss结束异常状态时(条件値)")


        ' The skill filter has only one entry and does not depend on MobskStyle.
        Me.ComboBox_MOBSKFilter.Items.Clear()
        Me.ComboBox_MOBSKFilter.Items.Add("00、编号注释")
        Me.ComboBox_MOBSKFilter.SelectedIndex = 0

        Me.ListBox_MobSk.Items.Clear()
        Exit Sub
Err_:
        ' As in Config_On, the error is only shown. Lists filled before the failure keep their new
        ' contents, and lists after it keep whatever they held before.
        MsgBox("错误信息：" & vbCrLf & Err.Description, MsgBoxStyle.Information, "提示")
    End Sub
End Class
