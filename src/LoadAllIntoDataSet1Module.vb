Imports Microsoft.VisualBasic.FileIO

Module LoadAllIntoDataSet1Module

Public Sub LoadAll()
    ' This proc is called at program startup, or at the reload command.  It loads the files for all
    '   known characters into the DataSet1.  We assume that all characters have already had their
    '   position values set.
    ' This procedure uses a text parser to extract each field beween tabs.

    Dim DSR As DataSet1.ItemsRow
    Dim FieldsArray() As String         ' Holds the fields read from a line.
    ' Starting date for finding the newest file. With no files found, MostRecentFilePosn stays 0,
    ' so every file counts as not newest and no shared bank or depot rows are kept.
    Dim MostRecentlyUpdatedFile As Date = #1/1/1995#
    Dim MostRecentFilePosn As Integer = 0
    Dim FileNum As Integer

    ' Clear first so a reload does not duplicate every row.
    MainForm.DataSet1.Clear()
    For FileNum = 1 To 14
        ' We need to see if this file exists before we try to open it.  We also need to check if we want
        '  to show shared items from this file (if it's not the most recently updated one).
        If CharacterName(FileNum) <> "" AndAlso System.IO.File.Exists(EQFolderLocation & "\" & CharacterName(FileNum) & "_" & LCase(CharacterServer(FileNum)) & "-Inventory.txt") Then
            Dim fi As System.IO.FileInfo
            fi = My.Computer.FileSystem.GetFileInfo(EQFolderLocation & "\" & CharacterName(FileNum) & "_" & LCase(CharacterServer(FileNum)) & "-Inventory.txt")
            ' GetFileInfo takes a string.  We get back a System.IO.FileInfo object
            If MostRecentlyUpdatedFile < fi.LastWriteTime Then
                ' Is the one we're looking at more recently updated than the current one?
                ' System.IO.FileInfo has lot of info about the file. We store the date and record the pointer
                '   into our array of character properites.
                MostRecentlyUpdatedFile = fi.LastWriteTime
                MostRecentFilePosn = FileNum
            End If
        End If
    Next

    ' This pass must run after the first one finishes, because it needs the final
    ' MostRecentFilePosn.
    For FileNum = 1 To 14
        ' SharedWrite True means shared bank and depot rows from this file are dropped, so they
        ' appear only once, from the newest file.
        If FileNum = MostRecentFilePosn Then
            SharedWrite = False
        Else
            SharedWrite = True
        End If
        If CharacterName(FileNum) <> "" AndAlso System.IO.File.Exists(EQFolderLocation & "\" & CharacterName(FileNum) & "_" & LCase(CharacterServer(FileNum)) & "-Inventory.txt") Then
            ' The Using statement makes sure the TextFieldParser gets closed when we exit the block
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(EQFolderLocation & "\" & CharacterName(FileNum) & "_" & LCase(CharacterServer(FileNum)) & "-Inventory.txt")
                MyReader.TextFieldType = FieldType.Delimited
                MyReader.Delimiters = New String() {vbTab}
                While Not MyReader.EndOfData
                    Try
                        FieldsArray = MyReader.ReadFields()
                        ' NewItemsRow only creates a detached row. It reaches the table only if it
                        ' passes the filter below.
                        DSR = MainForm.DataSet1.Items.NewItemsRow()
                        ' The length checks stop Substring from throwing on short location values.
                        If Len(FieldsArray(0)) > 9 Then
                            If FieldsArray(0).Substring(0, 10) = "SharedBank" Then
                                DSR.FileName = "<Shared Bank>"
                            ElseIf FieldsArray(0).Length > 14 Then
                                ' If the first letters are Personal-Depot then it's a tradeskill depot file
                                If FieldsArray(0).Substring(0, 14) = "Personal-Depot" Then
                                    DSR.FileName = "<Tradeskill Depot>"
                                Else
                                    DSR.FileName = CharacterName(FileNum) & " - Inventory"     ' Otherwise, use the inventory file
                                End If
                            Else
                                DSR.FileName = CharacterName(FileNum) & " - Inventory"     ' Otherwise, use the inventory file
                            End If
                        Else
                            DSR.FileName = CharacterName(FileNum) & " - Inventory"     ' Otherwise, use the inventory file
                        End If
                        DSR.Location = FieldsArray(0)
                        DSR.Name = FieldsArray(1)
                        DSR.ID = FieldsArray(2)
                        DSR.Server = CharacterServer(FileNum)
                        If FieldsArray(3) <> "Count" Then DSR.Count = CShort(FieldsArray(3)) ' In newer versions of the game, they don't always show the count.
                                                                                             ' We'll default to 0 in this case.
                        DSR.Slot = FieldsArray(4)

                        ' We can leave out some of the old lines (leftovers from back when we used to actually clear the file before writing it).
                        If (DSR.Location <> "Location") AndAlso (DSR.Name <> "Empty") AndAlso Not (SharedWrite And DSR.FileName = "<Shared Bank>") AndAlso Not (SharedWrite And DSR.FileName = "<Tradeskill Depot>") Then
                            ' Header lines ("Location"), empty slots and shared rows from older
                            ' files are left out.
                            MainForm.DataSet1.Items.Rows.Add(DSR)
                        End If
                    Catch exMalFormedLine As MalformedLineException
                        ' Only the bad line is skipped. Reading goes on with the next line.
                        MsgBox("Line " & exMalFormedLine.Message & " is invalid.  Skipping")
                    End Try
                End While
            End Using
        End If
    Next
End Sub

Public Sub LoadRealEstate()
    ' Loads the real estate file of each set character into DataSet1, beside its inventory. Each
    '   line after the header holds, between tabs: real estate name, owner, location, item name,
    '   item ID and count.

    Dim DSR As DataSet1.ItemsRow
    Dim FieldsArray() As String         ' Holds the fields read from a line.
    Dim FileNum As Integer

    For FileNum = 1 To 14
        Dim RealEstateFile As String = EQFolderLocation & "\" & CharacterName(FileNum) & "_" & LCase(CharacterServer(FileNum)) & "-RealEstate.txt"
        If CharacterName(FileNum) <> "" AndAlso System.IO.File.Exists(RealEstateFile) Then
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(RealEstateFile)
                MyReader.TextFieldType = FieldType.Delimited
                MyReader.Delimiters = New String() {vbTab}
                MyReader.ReadLine()             ' The header line
                While Not MyReader.EndOfData
                    Try
                        FieldsArray = MyReader.ReadFields()
                        DSR = MainForm.DataSet1.Items.NewItemsRow()
                        DSR.FileName = CharacterName(FileNum) & " (Real Estate)"
                        DSR.Server = CharacterServer(FileNum)
                        DSR.REName = FieldsArray(0)
                        DSR.REOwner = FieldsArray(1)
                        DSR.Location = FieldsArray(2)
                        DSR.Name = FieldsArray(3)
                        DSR.ID = FieldsArray(4)
                        DSR.Count = CShort(FieldsArray(5))
                        MainForm.DataSet1.Items.Rows.Add(DSR)
                    Catch exMalFormedLine As MalformedLineException
                        MsgBox("Line " & exMalFormedLine.Message & " is invalid.  Skipping")
                    End Try
                End While
            End Using
        End If
    Next
End Sub


End Module
