' Adds to the form a private no-argument delegate and a plain position-and-size structure.
Partial Class frmCalrelinMain
	Inherits System.Windows.Forms.Form

    Private Delegate Sub DisposeAction()

    Private Structure Bounds
        Public X As Integer
        Public Y As Integer
        Public Width As Integer
        Public Height As Integer
    End Structure

End Class
