''' <summary>
''' The notices Mensaje_Balloom shows at the bottom right of the screen: the icon of the kind of
''' notice beside the two texts it left in msjballoon1 and msjballoon2, where a text between
''' &lt;b&gt; and &lt;/b&gt; is shown in bold.
''' </summary>
Public Class BalloonMensaje
    Inherits DevComponents.DotNetBar.Balloon

    Protected Sub New(ByVal icono As Image)
        Me.Size = New Size(320, 80)
        Me.BackColor = Color.LightYellow
        Dim imagen As New PictureBox
        imagen.Image = icono
        imagen.Location = New Point(12, 12)
        imagen.Size = New Size(16, 16)
        Me.Controls.Add(imagen)
        Me.Controls.Add(Linea(msjballoon1, 10))
        Me.Controls.Add(Linea(msjballoon2, 40))
    End Sub

    Private Function Linea(ByVal texto As String, ByVal arriba As Integer) As Label
        Dim etiqueta As New Label
        Dim negrita As Boolean = texto IsNot Nothing AndAlso texto.Contains("<b>")
        etiqueta.Text = If(texto, "").Replace("<b>", "").Replace("</b>", "")
        etiqueta.Font = New Font(Me.Font, If(negrita, FontStyle.Bold, FontStyle.Regular))
        etiqueta.Location = New Point(40, arriba)
        etiqueta.Size = New Size(270, 28)
        Return etiqueta
    End Function
End Class

Public Class BalloonInfo
    Inherits BalloonMensaje
    Public Sub New()
        MyBase.New(My.Resources.Info_Icon)
    End Sub
End Class

Public Class BalloonAlert
    Inherits BalloonMensaje
    Public Sub New()
        MyBase.New(My.Resources.Alert)
    End Sub
End Class

Public Class BalloonError
    Inherits BalloonMensaje
    Public Sub New()
        MyBase.New(My.Resources.Error_Icon)
    End Sub
End Class

''' <summary>
''' The closing notice, shown with the alert icon.
''' </summary>
Public Class BalloonCierre
    Inherits BalloonMensaje
    Public Sub New()
        MyBase.New(My.Resources.Alert)
    End Sub
End Class
