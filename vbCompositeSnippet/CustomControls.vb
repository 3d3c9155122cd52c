Namespace CustomControls

    ''' <summary>
    ''' A text box whose words can be put in order.
    ''' </summary>
    Public Class SuperText
        Inherits TextBox

        ''' <summary>
        ''' Puts the words of Text, split on spaces, in order.
        ''' </summary>
        Public Sub Sort()
            Dim words As String() = Text.Split(" "c)
            Array.Sort(words)
            Text = String.Join(" ", words)
        End Sub
    End Class

    ''' <summary>
    ''' Renders its Text as it is.
    ''' </summary>
    Public Class WebCustomControl1
        Inherits WebControl

        Public Property Text As String

        Protected Overrides Sub RenderContents(ByVal output As HtmlTextWriter)
            output.Write(Text)
        End Sub
    End Class

    ''' <summary>
    ''' Two text boxes for numbers and a button that raises Click.
    ''' </summary>
    Public Class MathBox
        Inherits CompositeControl

        Private ReadOnly txtFirst As New TextBox()
        Private ReadOnly txtSecond As New TextBox()
        Private WithEvents butSum As New Button With {.Text = "="}

        Public Event Click As EventHandler

        ''' <summary>
        ''' The sum of the two numbers; an empty or non-numeric box counts as 0.
        ''' </summary>
        Public ReadOnly Property Result As Double
            Get
                Return Val(txtFirst.Text) + Val(txtSecond.Text)
            End Get
        End Property

        Protected Overrides Sub CreateChildControls()
            Controls.Add(txtFirst)
            Controls.Add(txtSecond)
            Controls.Add(butSum)
        End Sub

        Private Sub butSum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butSum.Click
            RaiseEvent Click(Me, e)
        End Sub
    End Class

End Namespace
