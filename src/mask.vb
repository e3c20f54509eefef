''' <summary>
''' The full-screen dimming mask, whose Opacity Form1 sets. While it is shown, each Timer1 tick
''' cuts a square hole of Form1's hole size around the pointer, so clicks reach the windows
''' beneath, and a move along the screen's top edge darkens (to the left) or brightens (to the
''' right) through Form1.opcy, with Form2 showing the percent beside the pointer.
''' </summary>
Public Class mask
    Dim lastx As Integer

    Private Sub mask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Bounds = Screen.PrimaryScreen.Bounds
    End Sub

    Private Sub mask_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Timer1.Enabled = Me.Visible
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim p As Point = Cursor.Position, h As Integer = Form1.NumericUpDownhole.Value
        Dim c As Point = Me.PointToClient(p), rgn_ As New Region(Me.ClientRectangle)
        rgn_.Exclude(New Rectangle(c.X - h, c.Y - h, h * 2, h * 2))
        Me.Region = rgn_

        If Form1.msk = True And Form1.adj = True And p.Y <= Screen.PrimaryScreen.Bounds.Top Then
            ' Left is darker, as in the panel's button order.
            If p.X < lastx Then
                Form1.opcy(Form1.NumericUpDowndlts.Value)
            ElseIf p.X > lastx Then
                Form1.opcy(-Form1.NumericUpDowndlts.Value)
            End If
            With Form2
                .Label1.Text = Form1.NumericUpDownopc.Value & "%"
                .Size = .Label1.Size
                .Location = New Point(p.X + 16, p.Y + 16)
                .Show()
            End With
        Else
            Form2.Hide()
        End If
        lastx = p.X
    End Sub
End Class
