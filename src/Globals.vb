''' <summary>
''' Values shared by MainForm and Dialog3, and the licence state that the application's Startup
''' handler sets.
''' </summary>
Module Globals
    Public FilePath As String
    Public SteelPath As String
    Public ModelVersion As String
    Public Valid As String
    Public ExpDate As String
    Public SerialNum As String
    Public RegStatus As String
    Public SectionClass As String
End Module
