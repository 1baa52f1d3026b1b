' Stand-in for the PopupPanel control of the Dualass download manager library: a borderless window
' that holds a control and opens beside the control it is anchored to, until it is hidden.
Namespace Global.Dualass.DownloadManager

    Public Class PopupPanel
        Inherits Form

        Public Enum ePlacement
            Top
            Bottom
        End Enum

        Public HorizontalPlacement As ePlacement = ePlacement.Bottom
        Private ReadOnly anchorControl As Control

        Public Sub New(ByVal content As Control, ByVal anchor As Control)
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            ClientSize = content.Size
            Controls.Add(content)
            anchorControl = anchor
        End Sub

        Public Shadows Sub Show()
            If anchorControl.IsDisposed Then Exit Sub
            If anchorControl.InvokeRequired Then
                anchorControl.BeginInvoke(New MethodInvoker(AddressOf Show))
                Exit Sub
            End If
            Dim corner As Point = anchorControl.PointToScreen(Point.Empty)
            If HorizontalPlacement = ePlacement.Top Then
                Location = New Point(corner.X + anchorControl.Width - Width, corner.Y - Height)
            Else
                Location = New Point(corner.X + anchorControl.Width - Width, corner.Y + anchorControl.Height)
            End If
            ' It stays on the screen where its icon is nearer the left edge than its width.
            Left = Math.Max(Left, Screen.FromControl(anchorControl).WorkingArea.Left)
            Owner = anchorControl.FindForm()
            MyBase.Show()
        End Sub
    End Class

End Namespace
