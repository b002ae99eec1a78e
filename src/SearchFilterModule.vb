Option Explicit On
Option Strict Off
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Module SearchFilterModule
    ''' <summary>
    ''' Builds BindingSource1.Filter from the search box and filtertext, then updates the search
    ''' button and the row and item counts.
    ''' </summary>
    Public Sub SearchAndFilter()
        ' Single quotes are doubled for the filter expression, and the closing quote is added to
        ' sstring below. So "Gourd" becomes name like '*Gourd*', which also matches "Gourd's Boots".
        Dim sstring As String = MainForm.TextBoxSearch.Text.Trim.Replace("'", "''")
        Dim exactsstring As String = VB.Replace(MainForm.TextBoxSearch.Text.Trim, "'", "''") & "'"

        '*************************************************************************************************
        'Starting Adding * to text of Filterstring - implemented in 5.2
        '*************************************************************************************************

        'The filter string is being modified to include * at the end
        'This filter string has * after each item in it.
        'This is to accomidate searching Gourd for Gourd's Backpack & Gourd's Boots
        'All items with these names are in the database as "Gourd's Backpack"

        sstring = "*" & sstring.Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]") & "*'"
        ' In a LIKE pattern a bracket opens an escape, so a literal [ is written as [[], and a
        ' typed * or % as [*] or [%], as those are wildcards that may stand only at the ends.
        exactsstring = exactsstring.Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")

        ' With no wildcards, LIKE matches only the whole name.
        If MainForm.CheckBoxExactMatch.Checked = True Then
            If filtertext = "" Then
                MainForm.BindingSource1.Filter = "name like '" & exactsstring
            Else
                ' filtertext goes in parentheses so that an OR inside it cannot break out of the
                ' AND with the name test.
                MainForm.BindingSource1.Filter = "name like '" & exactsstring & " and (" & filtertext & ")"
            End If
        Else
            If filtertext = "" Then
                MainForm.BindingSource1.Filter = "name like '" & sstring

                If AllItemsFilterForm.CheckBoxDragonsHoard.Checked = True Then
                End If
            Else
                MainForm.BindingSource1.Filter = "name like '" & sstring & " and (" & filtertext & ")"
            End If
        End If

        '*************************************************************************************************
        'Finished
        '*************************************************************************************************


        If MainForm.TextBoxSearch.Text = "" And filtertext = "" Then
            MainForm.LabelNumberOfRows.Text = "Rows: " & String.Format("{0:#,##0}", MainForm.DataSet1.Items.Count)
            MainForm.LabelNumberOfItems.Text = "Items: " & String.Format("{0:#,##0}", TotalNumberOfItems)
            MainForm.ButtonSearch.Enabled = False
            MainForm.ButtonSearch.FlatStyle = FlatStyle.Flat
            MainForm.ButtonSearch.Image = My.Resources.search_glyph

        Else
            ' While search text or a filter is set, the button is enabled and shows the cancel
            ' image.
            MainForm.ButtonSearch.Enabled = True
            MainForm.ButtonSearch.Image = My.Resources.cancel
            MainForm.ButtonSearch.FlatStyle = FlatStyle.Popup
        End If

        NumberItemsRows()

    End Sub

    ''' <summary>
    ''' Labels show shown/total. For example, 1234 of 50000 rows gives "Rows: 1,234 / 50,000".
    ''' </summary>
    Public Sub NumberItemsRows()


        'Update labels that show the number of rows and therefore items shown
        MainForm.LabelNumberOfRows.Text = "Rows: " & String.Format("{0:#,##0}", MainForm.BindingSource1.Count) & " / " & String.Format("{0:#,##0}", MainForm.DataSet1.Items.Count)

        Dim NumberOfItems As Integer

        ' Grid row i is read for binding position i, which assumes the grid shows exactly the
        ' filtered rows in the same order. Column 6 is summed, and with no rows the total stays 0.
        For i = 0 To MainForm.BindingSource1.Count - 1
            NumberOfItems = NumberOfItems + MainForm.DataGridViewAllItems.Item(6, i).Value
        Next
        MainForm.LabelNumberOfItems.Text = "Items: " & String.Format("{0:#,##0}", NumberOfItems) & " / " & String.Format("{0:#,##0}", TotalNumberOfItems)

    End Sub
End Module
