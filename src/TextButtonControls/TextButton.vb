' A custom button whose caption lives in the child BtnText. Text and the font-size methods read
' and write that child. Clicks on the child or on the control itself both raise one Clicked event.
' Mouse handlers give feedback: pressing sinks the border and releasing flattens it, while
' entering bolds the caption and leaving makes it regular again.
Namespace TextButtonControls
    Public Class TextButton
        Public Overrides Property Text() As String
            Get
                Return BtnText.Text
            End Get
            Set(ByVal value As String)
                BtnText.Text = value
            End Set
        End Property

        Public Function GetFontSize() As Single
            Return BtnText.Font.Size
        End Function

        Public Sub SetFontSize(ByVal value As Single)
            ' The new font is built from the family name only, so any style in effect, such as
            ' bold while hovering, is reset to regular.
            BtnText.Font = New Font(BtnText.Font.FontFamily.Name, value)
        End Sub

        Public Event Clicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Private Sub BtnText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnText.Click
            ' The sender is replaced with Me, so handlers see the control rather than the inner
            ' child.
            RaiseEvent Clicked(Me, New System.EventArgs)
        End Sub
        Private Sub LBButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
            RaiseEvent Clicked(Me, New System.EventArgs)
        End Sub


        Private Sub BtnText_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnText.MouseDown
            Me.BorderStyle = BorderStyle.Fixed3D
        End Sub
        Private Sub BtnText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnText.MouseEnter
            SetTextStyle(FontStyle.Bold)
        End Sub
        Private Sub BtnText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnText.MouseLeave
            SetTextStyle(FontStyle.Regular)
        End Sub
        Private Sub BtnText_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnText.MouseUp
            Me.BorderStyle = BorderStyle.None
        End Sub

        ''' <summary>
        ''' Holds the last font SetTextStyle created, so that font can be disposed once it is
        ''' replaced; fonts set elsewhere are never disposed here.
        ''' </summary>
        Private ownedFont As Font
        Private Sub SetTextStyle(ByVal style As FontStyle)
            Dim newFont As New Font(BtnText.Font, style)
            BtnText.Font = newFont
            If ownedFont IsNot Nothing Then ownedFont.Dispose()
            ownedFont = newFont
        End Sub

    End Class
End Namespace
