''' <summary>
''' On load it starts tmrIntro; the first tick disables the timer so the switch happens once, then
''' passes this form and a new frmDemo to hideShowForm.
''' </summary>
Public Class frmWelcome

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub tmrIntro_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrIntro.Tick
        tmrIntro.Enabled = False
        hideShowForm(Me, New frmDemo, 0, 0)
    End Sub

    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmrIntro.Enabled = True
    End Sub
End Class
