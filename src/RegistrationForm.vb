Partial Public Class RegistrationForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GHDS.ShowDriveInfo(Me, "C:\")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        KeyGen.GenerateKey(Me)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Register_Click in Form1 opens this form with ShowDialog. Closing a modal form only hides
        ' it and does not dispose it, so the Dispose call that follows is what releases the form.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
