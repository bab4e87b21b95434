Imports System.Web.UI.WebControls
Public Class controlesDinamicos
    ''' <summary>
    ''' The shared instance returned by Crea, created on the first call.
    ''' </summary>
    Private Shared instances As controlesDinamicos
    Protected Sub New()
    End Sub
    Public Shared Function Crea() As controlesDinamicos
        If instances Is Nothing Then
            instances = New controlesDinamicos()
        End If
        Return instances
    End Function

    ''' <summary>
    ''' A size is set only when both width and height are given. A -1 in either one leaves the panel
    ''' with no size style, so panel("p", 200) sets no width. The values become inline "px" styles.
    ''' </summary>
    Public Function panel(id As String, Optional ByVal width As Integer = -1, Optional ByVal height As Integer = -1) As Panel
        Dim maquetaPanel As New Panel
        maquetaPanel.ID = id
        ' The Then branch is empty, so the sizing runs only in the Else branch.
        If width = -1 Or height = -1 Then
        Else
            maquetaPanel.Style("width") = width & "px"
            maquetaPanel.Style("height") = height & "px"
        End If
        Return maquetaPanel
    End Function

    ''' <summary>
    ''' This method and the ones below it set only the ID, the text or URL, and CssClass. They do
    ''' not add the control to any container, so the caller must place it in a control tree. The
    ''' default CssClass of "" sets no class.
    ''' </summary>
    Public Function label(id As String, txt As String, Optional CssClass As String = "") As Label
        Dim maquetaLabel As New Label
        maquetaLabel.ID = id
        maquetaLabel.Text = txt
        maquetaLabel.CssClass = CssClass
        Return maquetaLabel
    End Function

    Public Function linkbutton(id As String, txt As String, Optional CssClass As String = "") As LinkButton
        Dim linkBt As New LinkButton
        linkBt.ID = id
        linkBt.Text = txt
        linkBt.CssClass = CssClass
        Return linkBt
    End Function

    Public Function image(id As String, imgURL As String, Optional CssClass As String = "") As Image
        Dim img As New Image
        img.ID = id
        img.ImageUrl = imgURL
        img.CssClass = CssClass
        Return img
    End Function

    Public Function imageButton(id As String, imgURL As String, Optional CssClass As String = "") As ImageButton
        Dim img As New ImageButton
        img.ID = id
        img.ImageUrl = imgURL
        img.CssClass = CssClass
        Return img
    End Function
End Class
