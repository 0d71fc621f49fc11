''' <summary>
''' Edits "remove" and "keep" filter criteria that live in the shared FilterVariables module. On
''' load, the form clears the apply flag and shows the saved raw text for each of the eight
''' criteria. The close button leaves the flag false. The filter button rebuilds all eight lists
''' from the text boxes, saves the space-stripped text for the next load, sets the flag true, and
''' closes. Code that reads FilterVariables after the form closes can use FilterApply to tell an
''' apply from a cancel.
''' </summary>
Public Class filters

    Private Sub filters_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Resetting here means any way of closing other than the filter button, including the
        ' title-bar close, leaves FilterApply false.
        FilterVariables.FilterApply = False
        rem_t_startwith.Text = FilterVariables.rem_istartwith
        rem_t_endwith.Text = FilterVariables.rem_iendwith
        rem_t_numbercontains.Text = FilterVariables.rem_istringwithin
        rem_t_digitnumber.Text = FilterVariables.rem_idigitcounts

        keep_t_startwith.Text = FilterVariables.keep_istartwith
        keep_t_endwith.Text = FilterVariables.keep_iendwith
        keep_t_numbercontains.Text = FilterVariables.keep_istringwithin
        keep_t_digitnumber.Text = FilterVariables.keep_idigitcounts
    End Sub

    Private Sub close_button_Click(sender As Object, e As EventArgs) Handles close_button.Click
        FilterVariables.FilterApply = False
        Me.Close()
    End Sub

    Private Sub filterpanel_button_Click(sender As Object, e As EventArgs) Handles filterpanel_button.Click
        ' AddRange appends, so each list is emptied first; otherwise entries from earlier applies
        ' would pile up.
        FilterVariables.keep_digitcounts.Clear()
        FilterVariables.keep_startwith.Clear()
        FilterVariables.keep_endwith.Clear()
        FilterVariables.keep_stringwithin.Clear()
        FilterVariables.rem_digitcounts.Clear()
        FilterVariables.rem_endwith.Clear()
        FilterVariables.rem_startwith.Clear()
        FilterVariables.rem_stringwithin.Clear()

        Dim separator = {","c}
        ' Spaces are stripped before saving and splitting, so "12, 34" is stored as "12,34" and
        ' yields "12" and "34". RemoveEmptyEntries drops gaps from ",," or a trailing comma, and
        ' an empty box gives an empty list.
        FilterVariables.rem_istartwith = rem_t_startwith.Text.Replace(" ", "")
        FilterVariables.rem_startwith.AddRange(FilterVariables.rem_istartwith.Split(separator, StringSplitOptions.RemoveEmptyEntries))
        FilterVariables.rem_iendwith = rem_t_endwith.Text.Replace(" ", "")
        FilterVariables.rem_endwith.AddRange(FilterVariables.rem_iendwith.Split(separator, StringSplitOptions.RemoveEmptyEntries))
        FilterVariables.rem_istringwithin = rem_t_numbercontains.Text.Replace(" ", "")
        FilterVariables.rem_stringwithin.AddRange(FilterVariables.rem_istringwithin.Split(separator, StringSplitOptions.RemoveEmptyEntries))
        FilterVariables.rem_idigitcounts = rem_t_digitnumber.Text.Replace(" ", "")
        FilterVariables.rem_digitcounts.AddRange(FilterVariables.rem_idigitcounts.Split(separator, StringSplitOptions.RemoveEmptyEntries))

        FilterVariables.keep_istartwith = keep_t_startwith.Text.Replace(" ", "")
        FilterVariables.keep_startwith.AddRange(FilterVariables.keep_istartwith.Split(separator, StringSplitOptions.RemoveEmptyEntries))
        FilterVariables.keep_iendwith = keep_t_endwith.Text.Replace(" ", "")
        FilterVariables.keep_endwith.AddRange(FilterVariables.keep_iendwith.Split(separator, StringSplitOptions.RemoveEmptyEntries))
        FilterVariables.keep_istringwithin = keep_t_numbercontains.Text.Replace(" ", "")
        FilterVariables.keep_stringwithin.AddRange(FilterVariables.keep_istringwithin.Split(separator, StringSplitOptions.RemoveEmptyEntries))
        FilterVariables.keep_idigitcounts = keep_t_digitnumber.Text.Replace(" ", "")
        FilterVariables.keep_digitcounts.AddRange(FilterVariables.keep_idigitcounts.Split(separator, StringSplitOptions.RemoveEmptyEntries))

        ' The flag is set only after all eight lists have been rebuilt.
        FilterVariables.FilterApply = True
        Me.Close()
    End Sub
End Class
