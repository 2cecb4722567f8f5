''' <summary>
''' Values shared by the pages: the shop being read or saved and the folder picked with Browse.
''' </summary>
Module Module1

    Public Navn As String
    Public Path As String
    Public tempname As String
    Public temppath As String
    Public FolderPath As String
    Public ShopItem As ShopClass

End Module
