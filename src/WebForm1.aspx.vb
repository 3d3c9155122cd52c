Option Explicit On 

Public Class WebForm1
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Protected WithEvents fields are bound by ASP.NET to the controls whose IDs match these
    ''' names, so renaming one breaks the binding.
    ''' </summary>
    Protected WithEvents butSort As System.Web.UI.WebControls.Button

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region
    Protected WithEvents superTest As vbCompositeSnippet.CustomControls.SuperText
    Private Sub Page_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Protected WithEvents custTest As vbCompositeSnippet.CustomControls.WebCustomControl1
    Protected WithEvents mathTest As vbCompositeSnippet.CustomControls.MathBox
    Protected WithEvents butAdd As System.Web.UI.WebControls.Button
    Private Sub butAdd_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub mathTest_Click(sender As Object, e As EventArgs) Handles mathTest.Click
        ' Response.Write during event handling runs before rendering, so the result appears ahead
        ' of the page markup.
        Response.Write(mathTest.Result)
    End Sub

    Private Sub butSort_Click(sender As Object, e As EventArgs) Handles butSort.Click
        ' Runs after Page_Load on postback, so the sorted content is what renders.
        superTest.Sort()
    End Sub
End Class
