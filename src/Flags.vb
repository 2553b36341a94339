''' <summary>
''' Flags shared by Form1, Form2 and Settings. -1 means set and 0 means clear.
''' </summary>
Module Flags
    Public AddressVisible As Integer = 0
    Public AddressVisibleLandscape As Integer = 0
    Public AlreadyOpen As Integer = 0
    Public CurrentlyPortrait As Integer = 0
    Public KeyboardOpen As Integer = 0
    Public OppositeOrientation As Integer = 0
End Module
