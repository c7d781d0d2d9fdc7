''' <summary>
''' Declares a public class with an empty body that defines no members.
''' </summary>
Public Class frmAPIOutput

End Class
