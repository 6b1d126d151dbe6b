Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' What a user does to a window from a test: keys through the control's own event path, and
''' answering the message boxes an action shows.
''' </summary>
Public Module Dialogos
    Public Sub PulsarTecla(ByVal control As Control, ByVal tecla As Keys)
        Invocar(control, "OnKeyDown", New KeyEventArgs(tecla))
    End Sub

    Public Sub EscribirCaracter(ByVal control As Control, ByVal caracter As Char)
        Invocar(control, "OnKeyPress", New KeyPressEventArgs(caracter))
    End Sub

    Private Sub Invocar(ByVal control As Control, ByVal metodo As String, ByVal argumento As EventArgs)
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {argumento})
    End Sub

    ''' <summary>
    ''' Runs the action, closing each message box it shows; returns their captions (or what
    ''' describir tells of each box).
    ''' </summary>
    Public Function CerrandoMensajes(ByVal accion As Action, Optional ByVal describir As Func(Of Form, String) = Nothing) As List(Of String)
        Dim titulos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   For Each ventana As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If ventana.GetType().FullName.StartsWith("System.Windows.Forms.MessageBox") Then
                                           titulos.Add(If(describir Is Nothing, ventana.Text, describir(ventana)))
                                           ventana.Close()
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        Return titulos
    End Function
End Module
