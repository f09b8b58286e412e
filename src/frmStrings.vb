''' <summary>
''' Its labels supply the texts the main form uses for menus, grids and messages.
''' </summary>
Public Class frmStrings

End Class
