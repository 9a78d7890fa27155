' Drives the report form's filter panel: checkboxes and radio buttons switch related inputs on or
' off, and four period options (a custom range, a month span, a whole year, a grouped-period year)
' fill the shared dpFromDate and dpToDate pickers and the txtNo_id caption. Each period option's
' handler first calls Enable_Search_Data, which disables every period input and then re-enables
' only those of the checked option, before writing the dates. Handlers on the month, year and
' whole-year pickers keep the range and caption in step afterwards. Changing dpMonth cascades
' through DTmonth_from's handler to reset the end date. Most end dates are found by taking the
' first day of a month, adding months and stepping back one day.
Partial Public Class Frm_RPT_SATITE_New_In
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind these controls' CheckedChanged and
    ''' ValueChanged events; without it those handlers do not compile.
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
    ''' Keeps DateTimePicker1 and DateTimePicker2 enabled exactly while CheckBox8 is checked;
    ''' CheckBox9 to CheckBox11 below follow the same pattern for their own inputs.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False

        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False

        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            ComboBox2.Enabled = True

        Else
            ComboBox2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            TextBox6.Enabled = True
            TextBox8.Enabled = True
        Else
            TextBox6.Enabled = False
            TextBox8.Enabled = False

        End If
    End Sub

    Private Sub OptMonth_CheckedChanged(sender As Object, e As EventArgs) Handles OptMonth.CheckedChanged
        Enable_Search_Data()
        ' The start date is the first day of dpMonth's month in dpYear's year.
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        ' DateDiff of a value with itself is always 0, so this adds one month to the first of
        ' DTmonth_from's month, from an "M/yyyy" string converted under the current culture, then
        ' steps back a day. For example, month 2 in 2024 gives 1 Mar 2024 minus a day, which is 29
        ' Feb 2024.
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, Month(DTmonth_from.Value) & "/" & Year(dpYear.Value)))
        ' The caption is a fixed prefix plus a two-digit month and a four-digit year, such as
        ' 03/2024; it is written both when OptMonth becomes checked and when it becomes unchecked.
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")

    End Sub

    ''' <summary>
    ''' Everything is disabled first so that only the inputs of the checked option end up enabled,
    ''' whatever was on before. Select Case True runs the first Case whose test is true, so with one
    ''' radio checked at most one branch runs, and with none checked everything stays disabled.
    ''' </summary>
    Private Sub Enable_Search_Data()

        dpFromDate.Enabled = False
        dpToDate.Enabled = False
        dpMonth.Enabled = False
        DTmonth_from.Enabled = False
        dpYear.Enabled = False
        lblFromDate.Enabled = False
        lblToDate.Enabled = False
        dpAllYear.Enabled = False

        Select Case True
            Case OptDuring.Checked = True
                dpFromDate.Enabled = True
                dpToDate.Enabled = True
                ' Choosing a custom range restarts both ends at today's date.
                dpFromDate.Value = Today
                dpToDate.Value = Today
            Case OptMonth.Checked = True
                dpMonth.Enabled = True
                DTmonth_from.Enabled = True
                dpYear.Enabled = True
                ' Shows the first day of dpMonth's month in dpYear's year, parsed from an "M/yyyy"
                ' string.
                lblFromDate.Text = CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))
                ' The span runs from dpMonth to DTmonth_from. With March and May in one year,
                ' DateDiff gives 2, so 1 Mar plus 3 months is 1 Jun, and one day less is 31 May.
                ' DateDiff compares the pickers' full dates, so their own years count too.
                lblToDate.Text = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpMonth.Value, DTmonth_from.Value) + 1, CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))))
            Case OptGrp.Checked = True
                ' Only the label is enabled for the grouped-period option; its dates are set from
                ' DateTimePicker5 in OptGrp_CheckedChanged.
                lblFromDate.Enabled = True
            Case OptYear.Checked = True
                dpAllYear.Enabled = True
                lblFromDate.Text = CDate("01/01/" & Year(dpAllYear.Value))
                ' Adding a year to 1 January and stepping back a day gives 31 December; for 2024
                ' the range is 1 Jan 2024 to 31 Dec 2024.
                lblToDate.Text = DateAdd("d", -1, DateAdd("yyyy", 1, CDate("01/01/" & Year(dpAllYear.Value))))
        End Select
    End Sub


    Private Sub OptDuring_CheckedChanged(sender As Object, e As EventArgs) Handles OptDuring.CheckedChanged
        Enable_Search_Data()
        ' The caption is cleared only when OptDuring becomes checked; when it becomes unchecked,
        ' only Enable_Search_Data applies.
        If OptDuring.Checked = True Then txtNo_id.Text = ""
    End Sub

    Private Sub dpFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dpFromDate.ValueChanged

    End Sub

    Private Sub dpToDate_ValueChanged(sender As Object, e As EventArgs) Handles dpToDate.ValueChanged

    End Sub

    Private Sub dpMonth_ValueChanged(sender As Object, e As EventArgs) Handles dpMonth.ValueChanged
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
        ' When the value differs, copying the month into DTmonth_from fires its ValueChanged
        ' handler, which recomputes dpToDate. Picking a start month therefore resets the span to
        ' that single month.
        DTmonth_from.Value = dpMonth.Value
    End Sub

    Private Sub dpYear_ValueChanged(sender As Object, e As EventArgs) Handles dpYear.ValueChanged
        ' Recomputes the month-option dates for the new year; the end still takes DTmonth_from's
        ' month with dpYear's year.
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        dpToDate.Value = (DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))

        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
    End Sub

    Private Sub OptYear_CheckedChanged(sender As Object, e As EventArgs) Handles OptYear.CheckedChanged
        Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        ' The "1/1/yyyy" string is converted to a Date on assignment; with day and month both 1,
        ' either day-month order gives 1 January.
        dpFromDate.Value = "1/1/" & Format(dpAllYear.Value, "yyyy")
        ' Adding one month to 1 December and stepping back a day gives 31 December of dpAllYear's
        ' year; for 2024 that is 31 Dec 2024.
        dpToDate.Value = (DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, 12 & "/" & Year(dpAllYear.Value))))

        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
    End Sub

    Private Sub dpAllYear_ValueChanged(sender As Object, e As EventArgs) Handles dpAllYear.ValueChanged
        ' Gives the same range and caption as OptYear_CheckedChanged, but it runs on every change
        ' to dpAllYear whether or not OptYear is checked, so it overwrites dates set by another
        ' option.
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        dpFromDate.Value = "1/1/" & Format(dpAllYear.Value, "yyyy")
        dpToDate.Value = (DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, 12 & "/" & Year(dpAllYear.Value))))

        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
    End Sub

    Private Sub DTmonth_from_ValueChanged(sender As Object, e As EventArgs) Handles DTmonth_from.ValueChanged
        ' The end date is the last day of DTmonth_from's month in dpYear's year.
        dpToDate.Value = (DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))

    End Sub

    Private Sub OptGrp_CheckedChanged(sender As Object, e As EventArgs) Handles OptGrp.CheckedChanged
        Enable_Search_Data()
        ' This caption has no space before the year; the last assignment in this handler replaces
        ' it.
        txtNo_id.Text = "ປະຈຳງວດ ປີ" & DateTimePicker5.Value.Year
        ' The grouped-period option covers all of DateTimePicker5's year, 1 January to 31
        ' December, computed the same way as the year option.
        dpFromDate.Value = "1/1/" & Format(DateTimePicker5.Value, "yyyy")
        dpToDate.Value = (DateAdd("d", -1, DateAdd("m", DateDiff("m", DateTimePicker5.Value, DateTimePicker5.Value) + 1, 12 & "/" & Year(DateTimePicker5.Value))))

        txtNo_id.Text = "ປະຈຳງວດ ປີ " & DateTimePicker5.Value.Year
    End Sub

    Private Sub DateTimePicker5_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker5.ValueChanged
        ' Applying the enable rules again keeps input states matching the grouped-period option
        ' when the year changes while that option is checked.
        If Not OptGrp.Checked Then Exit Sub
        Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳງວດ ປີ" & DateTimePicker5.Value.Year
        dpFromDate.Value = "1/1/" & Format(DateTimePicker5.Value, "yyyy")
        dpToDate.Value = (DateAdd("d", -1, DateAdd("m", DateDiff("m", DateTimePicker5.Value, DateTimePicker5.Value) + 1, 12 & "/" & Year(DateTimePicker5.Value))))

        txtNo_id.Text = "ປະຈຳງວດ ປີ " & DateTimePicker5.Value.Year
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Each of RadioButton1 to RadioButton3 enables its own text box and disables two of CheckBox3,
    ''' CheckBox6 and CheckBox7. The third stays usable: CheckBox3 for RadioButton1, CheckBox7 for
    ''' RadioButton2 and CheckBox6 for RadioButton3.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            TextBox2.Enabled = True
            CheckBox7.Enabled = False
            CheckBox6.Enabled = False
        Else
            ' When this button is unchecked it re-enables its two checkboxes. On a switch, this
            ' handler and the newly checked button's handler both set one shared checkbox, and
            ' whichever runs last decides its state.
            TextBox2.Enabled = False
            CheckBox7.Enabled = True
            CheckBox6.Enabled = True
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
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

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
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
