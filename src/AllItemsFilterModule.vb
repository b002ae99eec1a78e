''' <summary>
''' Turns the choices on AllItemsFilterForm into a filter expression over item rows by their
''' FileName and Location columns. When every character and every location box is checked, the
''' binding source's filter is simply removed. Otherwise FilterAllItems builds the shared filtertext
''' from one clause per checked character and location, marks the label as on and hands off to
''' SearchFilterModule.SearchAndFilter.
''' </summary>
Module AllItemsFilterModule
    Public Sub FilterAllItems()

        MainForm.TextBoxSearch.Text = ""

        Dim checkcounter As Integer

        ' The count of checked characters lets the next test tell whether anything is being
        ' excluded at all.
        For count As Integer = 0 To TotalNumberOfCharacters - 1
            If AllItemsFilterForm.CheckedListBoxCharFilter.GetItemChecked(count) Then
                checkcounter = checkcounter + 1
            End If
        Next

        If checkcounter = TotalNumberOfCharacters And AllItemsFilterForm.CheckBoxInventoryFilter.Checked = True And AllItemsFilterForm.CheckBoxREFilter.Checked = True And AllItemsFilterForm.CheckBoxSharedBank.Checked = True And AllItemsFilterForm.CheckBoxDragonsHoard.Checked = True And AllItemsFilterForm.CheckBoxTradeskillDepot.Checked = True Then
            MainForm.LabelFilterState.Text = "Filter Off"
            MainForm.LabelFilterState.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
            MainForm.BindingSource1.RemoveFilter()
            Exit Sub
        Else

            filtertext = ""

            'GENERAL INVENTORY
            If AllItemsFilterForm.CheckBoxInventoryFilter.Checked Then
                For count As Integer = 0 To AllItemsFilterForm.CheckedListBoxCharFilter.Items.Count - 1
                    If AllItemsFilterForm.CheckedListBoxCharFilter.GetItemChecked(count) Then
                        ' The list box index count maps to CharacterName(count + 1), so the names
                        ' list is read as 1-based against the zero-based list. Each clause names
                        ' one file, such as FileName like 'Name - Inventory' followed by or.
                        filtertext = filtertext & "FileName like '" & CharacterName(count + 1) & " - Inventory' or "
                    End If
                Next
            End If

            'SHARED BANK
            If AllItemsFilterForm.CheckBoxSharedBank.Checked Then
                ' The shared bank and tradeskill depot are one file each, so each adds a single
                ' clause whichever characters are checked.
                filtertext = filtertext & "Filename like '<Shared Bank>' or "
            End If

            ' TRADESKILL DEPOT
            If AllItemsFilterForm.CheckBoxTradeskillDepot.Checked Then
                filtertext = filtertext & "Filename like '<Tradeskill Depot>' or "
            End If

            'REAL ESTATE
            If AllItemsFilterForm.CheckBoxREFilter.Checked Then
                For count As Integer = 0 To AllItemsFilterForm.CheckedListBoxCharFilter.Items.Count - 1
                    If AllItemsFilterForm.CheckedListBoxCharFilter.GetItemChecked(count) Then
                        filtertext = filtertext & "FileName like '" & CharacterName(count + 1) & " (Real Estate)' or "
                    End If
                Next
            End If


            'FRIENDS AND FAMILY - DRAGONS HOARD -- when this code was created -- Friends and Family have per character dragon hoard. consideration when updating this in future
            If AllItemsFilterForm.CheckBoxDragonsHoard.Checked Then
                For count As Integer = 0 To AllItemsFilterForm.CheckedListBoxCharFilter.Items.Count - 1
                    If AllItemsFilterForm.CheckedListBoxCharFilter.GetItemChecked(count) Then
                        If AllItemsFilterForm.CheckedListBoxCharFilter.GetItemChecked(count) Then
                            ' And binds tighter than or, so each clause keeps only that
                            ' character's inventory rows whose Location starts with "Hoard ", with
                            ' * as the wildcard.
                            filtertext = filtertext & "FileName like '" & CharacterName(count + 1) & " - Inventory' and Location like 'Hoard *' or "
                        End If
                    End If
                Next
            End If


            ' Every clause ends in " or ", so the last four characters are cut: two checked
            ' inventories give FileName like 'A - Inventory' or FileName like 'B - Inventory'. If
            ' nothing is checked the text stays empty, yet the label below still reads Filter On.
            If filtertext <> "" Then
                filtertext = filtertext.Remove(filtertext.Length - 4)
            End If

            MainForm.LabelFilterState.Text = "Filter On"
            MainForm.LabelFilterState.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)

            SearchFilterModule.SearchAndFilter()

        End If
    End Sub

End Module
