''' <summary>
''' Declares an empty form class with no members of its own.
''' </summary>
Friend Class frmScale
	Inherits System.Windows.Forms.Form
End Class
