''' <summary>
''' About screen of the menu "Sobre > O programa": what the program computes.
''' </summary>
Public Class Form3
End Class
