' Declares an empty public class with no members, importing the System and Windows Forms
' namespaces.
Imports System
Imports System.Windows.Forms

Public Class SkinPanel

End Class
