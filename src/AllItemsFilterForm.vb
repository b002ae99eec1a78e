''' <summary>
''' A dialog for filtering the main form's item list, both by checked entries in a character list
''' and by five "include" checkboxes. Apply buttons call FilterAllItems, and their close variants
''' then close the form. Remove buttons clear the shared BindingSource filter and filtertext, update
''' the main form's status label and search box, and recheck every option, so the form returns to an
''' all-included state.
''' </summary>
Public Class AllItemsFilterForm
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    Private Sub ApplyFilterButton_Click(sender As Object, e As EventArgs) Handles ApplyFilterButton.Click
        FilterAllItems()
    End Sub
    Private Sub ApplyFilterCloseButton_Click(sender As Object, e As EventArgs) Handles ApplyFilterCloseButton.Click
        FilterAllItems()
        Close()
    End Sub
    Private Sub ButtonFilterUncheckAll_Click(sender As Object, e As EventArgs) Handles ButtonFilterUncheckAll.Click
        ' The checked indices are copied to a list first, so the loop never enumerates the
        ' collection it is unchecking.
        For Each i As Integer In CheckedListBoxCharFilter.CheckedIndices.Cast(Of Integer).ToList
            CheckedListBoxCharFilter.SetItemCheckState(i, CheckState.Unchecked)
        Next i
    End Sub

    Private Sub ButtonFilterCheckAll_Click(sender As Object, e As EventArgs) Handles ButtonFilterCheckAll.Click
        ' Every item is set, including ones already checked; an empty list runs zero times.
        For i As Integer = 0 To CheckedListBoxCharFilter.Items.Count - 1
            CheckedListBoxCharFilter.SetItemCheckState(i, CheckState.Checked)
        Next
    End Sub

    Private Sub ButtonRemoveFilter_Click(sender As Object, e As EventArgs) Handles ButtonRemoveFilter.Click
        RemoveFilter()
    End Sub

    Private Sub ButtonRemoveClose_Click(sender As Object, e As EventArgs) Handles ButtonRemoveClose.Click
        RemoveFilter()
        Close()
    End Sub
    Private Sub RemoveFilter()
        ' The filter is removed before renumbering, so the renumbering call runs once the full
        ' list is back in the binding source.
        MainForm.BindingSource1.RemoveFilter()
        filtertext = ""
        NumberItemsRows()
        MainForm.LabelFilterState.Text = "Filter Off"
        ' This restores the label to plain regular text after the filter is turned off.
        MainForm.LabelFilterState.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        MainForm.TextBoxSearch.Text = ""
        ' PerformClick reuses the check-all handler, and the five include boxes are then set the
        ' same way ButtonCheckAllInclude does.
        ButtonFilterCheckAll.PerformClick()
        CheckBoxInventoryFilter.Checked = True
        CheckBoxSharedBank.Checked = True
        CheckBoxREFilter.Checked = True
        CheckBoxDragonsHoard.Checked = True
        CheckBoxTradeskillDepot.Checked = True
    End Sub

    Private Sub ButtonCheckAllInclude_Click(sender As Object, e As EventArgs) Handles ButtonCheckAllInclude.Click
        CheckBoxInventoryFilter.Checked = True
        CheckBoxSharedBank.Checked = True
        CheckBoxREFilter.Checked = True
        CheckBoxDragonsHoard.Checked = True
        CheckBoxTradeskillDepot.Checked = True
    End Sub

    Private Sub ButtonUncheckAllInclude_Click(sender As Object, e As EventArgs) Handles ButtonUncheckAllInclude.Click
        CheckBoxInventoryFilter.Checked = False
        CheckBoxSharedBank.Checked = False
        CheckBoxREFilter.Checked = False
        CheckBoxDragonsHoard.Checked = False
        CheckBoxTradeskillDepot.Checked = False
    End Sub
End Class
