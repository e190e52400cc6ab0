''' <summary>
''' The application list on frmController. Its cells are edited in place by a dropdown or a text
''' box that the form lays over the clicked subitem.
''' </summary>
Public Class DropdownListview
    Inherits ListView
End Class
