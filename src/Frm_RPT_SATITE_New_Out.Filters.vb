' Drives the report's filter panel: check boxes and radio buttons switch their paired inputs on
' and off and disable competing check boxes, while four period options set a from/to date range
' and a caption in txtNo_id. Each period option handler first calls Enable_Search_Data, which
' disables the date pickers and labels it manages and then re-enables only those of the checked
' option. The handler then computes dpFromDate and dpToDate from the month, year or group pickers.
' Picker ValueChanged handlers recompute the same range when a value moves, and dpMonth passes its
' value to DTmonth_from, whose own handler then moves dpToDate. Several handlers write the same
' controls, so their final state is set by whichever handler ran last.
Partial Public Class Frm_RPT_SATITE_New_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to these controls; without it those
    ''' handlers no longer compile.
    ''' </summary>
    Friend WithEvents OptDuring As System.Windows.Forms.RadioButton
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dpAllYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTmonth_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents OptYear As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Checking turns on TextBox5 and turns off CheckBox3 and CheckBox6, and unchecking reverses
    ''' all three; RadioButton2 writes the same three controls, so whichever of the two handlers
    ''' runs last decides their state.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            TextBox5.Enabled = True
            CheckBox3.Enabled = False
            CheckBox6.Enabled = False

        Else
            TextBox5.Enabled = False
            CheckBox3.Enabled = True
            CheckBox6.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Each of these check boxes gates only its own inputs; disabling an input leaves its value as
    ''' it was.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
        Else
            ComboBox2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            TextBox6.Enabled = True
            TextBox8.Enabled = True
        Else
            TextBox6.Enabled = False
            TextBox8.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs on both checking and clearing, with no Checked test, so it also rewrites the dates and
    ''' caption when another option takes over. Enable_Search_Data goes first because it resets the
    ''' enabled state the dates depend on.
    ''' </summary>
    Private Sub OptMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMonth.CheckedChanged
        Enable_Search_Data()
        ' The start takes its month from dpMonth, but the end below takes its month from
        ' DTmonth_from, both in dpYear's year.
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        ' DateDiff of a value with itself is 0, so this is the first of the month plus one month,
        ' less a day: the month's last day. For DTmonth_from in March and dpYear 2024, with the
        ' text read as 1 March 2024, it gives 1 April less one day, which is 31 March 2024. CDate
        ' parses the month/year text under the current culture.
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
    End Sub
    Private Sub Enable_Search_Data()
        ' Everything is disabled first so that only the controls of the checked option end up
        ' enabled; with no option checked, all stay off.
        dpFromDate.Enabled = False : dpToDate.Enabled = False
        dpMonth.Enabled = False : DTmonth_from.Enabled = False : dpYear.Enabled = False
        lblFromDate.Enabled = False : lblToDate.Enabled = False
        dpAllYear.Enabled = False
        ' Each branch exits, so the first checked option in this order wins. The during option
        ' also resets both dates to today, dropping any earlier range.
        If OptDuring.Checked = True Then
            dpFromDate.Enabled = True
            dpToDate.Enabled = True
            '********* Initial Value
            dpFromDate.Value = Today()
            dpToDate.Value = Today()
            Exit Sub
        End If
        If OptMonth.Checked = True Then
            dpMonth.Enabled = True : DTmonth_from.Enabled = True : dpYear.Enabled = True
            lblFromDate.Text = CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))
            ' Here DateDiff spans from dpMonth to DTmonth_from, so the label can cover several
            ' months: dpMonth February and DTmonth_from April of the same year give 2, plus 1, so
            ' 1 February plus three months is 1 May, less a day, 30 April.
            lblToDate.Text = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpMonth.Value, DTmonth_from.Value) + 1, CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))))

            Exit Sub
        End If
        ' The group option enables only the from label; its dates are set by the group handlers.
        If OptGrp.Checked = True Then
            lblFromDate.Enabled = True
            Exit Sub
        End If

        If OptYear.Checked = True Then
            dpAllYear.Enabled = True
            '***** First date of Year
            lblFromDate.Text = CDate("01/01/" & Year(dpAllYear.Value))
            '***** End Date of year
            lblToDate.Text = DateAdd("d", -1, DateAdd("yyyy", 1, CDate("01/01/" & Year(dpAllYear.Value))))
            Exit Sub
        End If
    End Sub

    Private Sub OptDuring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDuring.CheckedChanged
        Enable_Search_Data()
        ' The caption is cleared only when checked, because clearing this button also raises the
        ' event when another option is picked, and that option writes its own caption.
        If OptDuring.Checked = True Then txtNo_id.Text = ""
    End Sub

    Private Sub dpFromDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpFromDate.ValueChanged

    End Sub

    Private Sub dpToDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpToDate.ValueChanged

    End Sub

    Private Sub dpMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpMonth.ValueChanged
        ' Copying the month into DTmonth_from raises its ValueChanged when the value differs, and
        ' that handler moves dpToDate, so the range end follows through that event rather than
        ' here.
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
        DTmonth_from.Value = dpMonth.Value
    End Sub

    Private Sub dpYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpYear.ValueChanged
        ' Both ends are rebuilt for the new year: the start from dpMonth's month, the end from
        ' DTmonth_from's month.
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
    End Sub

    Private Sub OptYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptYear.CheckedChanged
        Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        dpFromDate.Value = CDate("1/1/" & Format(dpAllYear.Value, "yyyy"))
        ' With a zero DateDiff this is 1 December plus one month, less a day: dpAllYear in 2023
        ' gives 1 January 2024 minus one day, 31 December 2023.
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, CDate(12 & "/" & Year(dpAllYear.Value))))
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
    End Sub

    ''' <summary>
    ''' Same range as OptYear_CheckedChanged, recomputed whenever the year picker moves, without
    ''' checking which option is selected.
    ''' </summary>
    Private Sub dpAllYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpAllYear.ValueChanged
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        dpFromDate.Value = CDate("1/1/" & Format(dpAllYear.Value, "yyyy"))
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, CDate(12 & "/" & Year(dpAllYear.Value))))
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year

    End Sub

    Private Sub DTmonth_from_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTmonth_from.ValueChanged
        ' Recomputes only the end, as the last day of DTmonth_from's month in dpYear's year; the
        ' start is left to dpMonth and dpYear.
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))

    End Sub

    ''' <summary>
    ''' The group option spans the whole calendar year of DateTimePicker5, computed the same way as
    ''' the year option.
    ''' </summary>
    Private Sub OptGrp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptGrp.CheckedChanged
        Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳງວດ ປີ" & DateTimePicker5.Value.Year
        dpFromDate.Value = CDate("1/1/" & Format(DateTimePicker5.Value, "yyyy"))
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DateTimePicker5.Value, DateTimePicker5.Value) + 1, CDate(12 & "/" & Year(DateTimePicker5.Value))))
        txtNo_id.Text = "ປະຈຳງວດ ປີ " & DateTimePicker5.Value.Year
    End Sub

    Private Sub DateTimePicker5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker5.ValueChanged
        ' Only the group option uses this picker, so nothing is applied while another option is
        ' checked.
        If OptGrp.Checked = False Then Exit Sub
        ' Repeats OptGrp_CheckedChanged, including the Enable_Search_Data reset, so the range
        ' tracks the picker.
        Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳງວດ ປີ" & DateTimePicker5.Value.Year
        dpFromDate.Value = CDate("1/1/" & Format(DateTimePicker5.Value, "yyyy"))
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DateTimePicker5.Value, DateTimePicker5.Value) + 1, CDate(12 & "/" & Year(DateTimePicker5.Value))))
        txtNo_id.Text = "ປະຈຳງວດ ປີ " & DateTimePicker5.Value.Year
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Enables TextBox2 and disables CheckBox7 and CheckBox6; clearing it re-enables both check
    ''' boxes even if another handler had just disabled one.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            TextBox2.Enabled = True
            CheckBox7.Enabled = False
            CheckBox6.Enabled = False

        Else
            TextBox2.Enabled = False
            CheckBox7.Enabled = True
            CheckBox6.Enabled = True

        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            TextBox5.Enabled = True
            CheckBox3.Enabled = False
            CheckBox6.Enabled = False

        Else
            TextBox5.Enabled = False
            CheckBox3.Enabled = True
            CheckBox6.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Pairs with TextBox4 and disables CheckBox7 and CheckBox3; CheckBox7 is also written by
    ''' RadioButton1, so its final state depends on event order.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            TextBox4.Enabled = True
            CheckBox7.Enabled = False
            CheckBox3.Enabled = False
        Else
            TextBox4.Enabled = False
            CheckBox7.Enabled = True
            CheckBox3.Enabled = True
        End If
    End Sub
End Class
