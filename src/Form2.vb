''' <summary>
''' About screen of the menu "Sobre > Desenvolvedores": the authors and institutions that the
''' reports name.
''' </summary>
Public Class Form2
End Class
