' Extends ListView with double-buffered painting and optional highlighting of the row under the
' mouse in Details view. MouseMove remembers the last tinted row in intLast, resets that row to
' the control's BackColor before tinting the new row, and with highlighting off clears only a
' leftover tint.
Imports System.Windows.Forms

Public Class ListViewEx
    Inherits ListView
    Private _HighlightItemUnderMouse As Boolean
    Private ReadOnly hColor As Color = Color.FromArgb(229, 243, 255)
    Private htInfo As ListViewHitTestInfo
    Private intLast As Integer = 0

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)
        HighlightItemUnderMouse = False
    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        ' Notifications with code &H14 are dropped; every other one reaches the base handler.
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

    Property HighlightItemUnderMouse() As Boolean
        Set(ByVal Value As Boolean)
            _HighlightItemUnderMouse = Value
        End Set
        Get
            Return _HighlightItemUnderMouse
        End Get
    End Property

    Private Sub ListViewEx_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If HighlightItemUnderMouse Then
            If Me.View = View.Details Then
                htInfo = Me.HitTest(e.Location)
                If htInfo.Location = ListViewHitTestLocations.Label _
                AndAlso htInfo.Item.Index <> intLast Then
                    Try
                        ' Guards against a remembered row that was removed, e.g. intLast 5 after
                        ' the list shrank to 3 items.
                        If intLast < Me.Items.Count Then
                            Me.Items(intLast).BackColor = Me.BackColor
                        End If
                        htInfo.Item.BackColor = hColor
                        intLast = htInfo.Item.Index
                    Catch ex As Exception
                    End Try
                End If
            Else
                If intLast < Me.Items.Count Then
                    Me.Items(intLast).BackColor = Me.BackColor
                End If
            End If
        Else
            Try
                ' With an empty list or a removed last row the index throws, and the empty Catch
                ' makes this a no-op.
                If Me.Items(intLast).BackColor = hColor Then
                    Me.Items(intLast).BackColor = Me.BackColor
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
