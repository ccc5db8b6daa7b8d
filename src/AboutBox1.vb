''' <summary>
''' Fills the dialog's caption and labels from assembly metadata when it loads, then shows
''' TableLayoutPanel with an Animator1 effect on the timer's first tick. The one ani object drives
''' that reveal and also the hide that runs before the OK click or before Form2 opens. Each show or
''' hide waits on WaitAllAnimations before the handler goes on.
''' </summary>
Public NotInheritable Class AboutBox1

    Private ani As New AnimatorNS.Animation
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Animator1.License = "YOUR-ANIMATOR-LICENSE-KEY"

        ' Initialize the AboutBox to display the product information from the assembly information.
        ' Change assembly information settings for your application through either:
        ' - Project->Properties->Application->Assembly Information
        ' - AssemblyInfo.vb
        Dim ApplicationTitle As String
        ' An empty Title falls back to the file name of the assembly without its extension, so an
        ' assembly named "Viewer" gives the caption "About Viewer".
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
        ani.Add(AnimatorNS.Animation.ScaleAndHorizSlide)
        Dim sc As PointF
        sc.X = 2
        sc.Y = 20
        ani.ScaleCoeff = sc
        ' The reveal runs on the timer's first tick rather than in Load.
        Timer1.Enabled = True
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Animator1.Hide(TableLayoutPanel, False, ani)
        Animator1.WaitAllAnimations()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Animator1.Show(TableLayoutPanel, False, ani)
        ' Turning the timer off here keeps the reveal to a single run.
        Timer1.Enabled = False
        Animator1.WaitAllAnimations()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New Form2
        Animator1.Hide(TableLayoutPanel, False, ani)
        Animator1.WaitAllAnimations()
        ' Form2 opens only after the panel has finished hiding, and nothing shows the panel again
        ' once Form2 closes. The form is disposed explicitly because a form shown with ShowDialog
        ' is not disposed when it closes.
        f.ShowDialog()
        f.Dispose()
    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' An exception from starting the process is caught, so it does not leave this click
            ' handler.
            Process.Start("http://blog.example/apps/cd-dvd-viewer.php") ' Refers to the website
        Catch ex As Exception


        End Try
    End Sub
End Class
