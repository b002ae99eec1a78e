' Holds the program's shared state as public module fields that any form or module can read and
' write without qualification. The fields cover settings flags, character names and servers,
' per-character inventory and achievement lists with file timestamps, and words taken from tree
' and table paths. SearchAndFilter builds its row filter from filtertext, and NumberItemsRows uses
' TotalNumberOfItems as its overall item count.
Option Explicit On
Option Strict Off
Imports System.Reflection
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports System.Data
Module PublicDimModule

    Public SharedWrite As Boolean
    Public EQFolderLocation As String

    Public ExitEQIR As Boolean


    Public ShowSetupHelp As Boolean = True

    Public CharacterToShow As Integer = 1

    ''' <summary>
    ''' NumberItemsRows shows this after the slash in the Items label, and SearchAndFilter shows it
    ''' alone when the search box and filtertext are both empty.
    ''' </summary>
    Public TotalNumberOfItems As Integer
    Public TotalNumberOfCharacters As Integer

    ''' <summary>
    ''' An upper bound of 14 gives 15 slots, indices 0 through 14, and the same holds for
    ''' CharacterServer and both timestamp arrays.
    ''' </summary>
    Public CharacterName(14) As String
    Public CharacterServer(14) As String


    ''' <summary>
    ''' SearchAndFilter appends this as " and (" &amp; filtertext &amp; ")" to the name LIKE
    ''' condition, so it must be a valid DataView filter expression; when it is empty, or Nothing,
    ''' which VB compares equal to "", only the name condition applies.
    ''' </summary>
    Public filtertext As String
    Public servernumberstr As String

    Public EQOutputfileLocationChanged As Boolean = False

    Public ExportImportFormDone As Boolean = False
    Public entercharacter As Boolean = True

    Public AchievementsList As New List(Of String)

    Public Character1InventoryList As New List(Of String)
    Public Character2InventoryList As New List(Of String)
    Public Character3InventoryList As New List(Of String)
    Public Character4InventoryList As New List(Of String)
    Public Character5InventoryList As New List(Of String)
    Public Character6InventoryList As New List(Of String)
    Public Character7InventoryList As New List(Of String)
    Public Character8InventoryList As New List(Of String)
    Public Character9InventoryList As New List(Of String)
    Public Character10InventoryList As New List(Of String)
    Public Character11InventoryList As New List(Of String)
    Public Character12InventoryList As New List(Of String)
    Public Character13InventoryList As New List(Of String)
    Public Character14InventoryList As New List(Of String)


    ''' <summary>
    ''' Typed As Object, so each element stays Nothing until it is assigned.
    ''' </summary>
    Public CharacterInventoryFileLastWriteTime(14) As Object

    Public AchievementsCharacter As Integer = 1

    Public ShowCheckforUpdateForm As Boolean = False

    Public Character1AchievementsList As New List(Of String)
    Public Character2AchievementsList As New List(Of String)
    Public Character3AchievementsList As New List(Of String)
    Public Character4AchievementsList As New List(Of String)
    Public Character5AchievementsList As New List(Of String)
    Public Character6AchievementsList As New List(Of String)
    Public Character7AchievementsList As New List(Of String)
    Public Character8AchievementsList As New List(Of String)
    Public Character9AchievementsList As New List(Of String)
    Public Character10AchievementsList As New List(Of String)
    Public Character11AchievementsList As New List(Of String)
    Public Character12AchievementsList As New List(Of String)
    Public Character13AchievementsList As New List(Of String)
    Public Character14AchievementsList As New List(Of String)

    Public CharacterAchievementsFileLastWriteTime(14) As Object

    ''' <summary>
    ''' Starts with no columns or rows.
    ''' </summary>
    Public AchieveDataTable As New DataTable

    Public TreeClickTest As Boolean = False
    Public nodepath As String = ""
    Public NodeFirstWord As String = ""
    Public NodeSecondWord As String = ""
    Public NodeThirdWord As String = ""
    Public AchieveDataTablePath As String = ""
    Public AchPathFirstWord As String = ""
    Public AchPathSecondWord As String = ""
    Public AchPathThirdWord As String = ""
    Public AchPathFourthWord As String = ""

End Module
