''' <summary>
''' A user control that pairs a label with a picture and passes clicks on its button and label to
''' its host as BtnClick and TextClick, with BtnClick as the designer's default event. Text and
''' Image read and write the label and picture. drivechange sets both at once but leaves the label
''' colour as it is.
''' </summary>
<System.ComponentModel.DefaultEvent("BtnClick")> _
Public Class drive

    Event BtnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Event TextClick(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub Button1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseClick
        RaiseEvent BtnClick(sender, e)
    End Sub

    Private Sub Label1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseClick
        ' TextClick is declared with EventArgs, and it can carry the MouseEventArgs here because
        ' MouseEventArgs derives from EventArgs.
        RaiseEvent TextClick(sender, e)
    End Sub

    Sub drivechange(t, i)
        Me.Label1.Text = t
        Me.PictureBox1.Image = i
    End Sub

    Overrides Property Text As String
        Get
            Return Me.Label1.Text
        End Get
        Set(ByVal value As String)
            ' Setting Text resets the colour to black, and drivechange does not.
            Me.Label1.ForeColor = Color.Black
            Me.Label1.Text = value
        End Set
    End Property

    Property Image As Image
        Get
            Return Me.PictureBox1.Image
        End Get
        Set(ByVal value As Image)
            Me.PictureBox1.Image = value
        End Set
    End Property

End Class
