Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles compiles only while groupboxConnectivity stays a WithEvents field of this class.
    ''' Renaming or removing that field breaks this line.
    ''' </summary>
    Private Sub groupboxConnectivity_Enter(sender As Object, e As EventArgs) Handles groupboxConnectivity.Enter

    End Sub
End Class
