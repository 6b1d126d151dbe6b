' A lookup dialog that loads the chart of accounts for one period into a four-level tree and lets
' the user pick an account code. Load reads the period and filter flags from the form's Tag and
' the segment widths from ClsParametrosCon, then Carga_Plan fills the tree from four result sets
' returned by a stored procedure. A search reloads the tree, highlights the accounts that match,
' and keeps those matches in two lists that the Space key steps through. Double-click or Enter on
' an account leaf puts its code, without dashes, in retornoString and closes the form.
Imports System.Data.SqlClient
Public Class ayuPlandeCuenta
    Dim periodo As Integer
    ''' <summary>
    ''' Zero-padding widths for the four code segments; lnatu is fixed at 1 and the others come from
    ''' the connection parameters.
    ''' </summary>
    Dim lnatu, lclas, lsub, lcue As Integer
    Dim ParametrosCon As ClsParametrosCon
    ''' <summary>
    ''' Filter values taken from the Tag; item and unineg are read only when tipo is nonzero.
    ''' </summary>
    Dim tipo, item, unineg As Integer

    Private Sub ayuPlandeCuenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ParametrosCon = New ClsParametrosCon(StrCon)
        ParametrosCon.Leer()
        Dim param(3) As String
        ' The Tag must hold a String array: at least two elements, or four when tipo is nonzero.
        ' Assigning it replaces the array allocated on the line above.
        param = Me.Tag
        periodo = param(0)
        tipo = param(1)
        If tipo <> 0 Then
            item = param(2)
            unineg = param(3)
        End If

        lnatu = 1
        lclas = ParametrosCon.Largo_cla
        lsub = ParametrosCon.Largo_sub
        lcue = ParametrosCon.Largo_cta

        ' The widths must be set before this call, because arma_codigo and the node Tags pad with
        ' them.
        Carga_Plan()
        ComboBox1.SelectedIndex = 0
        TextBox1.Clear()
        TextBox1.Focus()
        TextBox1.Select()
        LblInfo.Text = ""

    End Sub

    Private Sub Carga_Plan()
        LblInfo.Text = "Cargando..."
        System.Windows.Forms.Application.DoEvents()
        ' Clearing the root's children first makes each call rebuild the tree from scratch, which
        ' also drops the styles and expansions left by an earlier search.
        AdvTree1.Nodes(0).CollapseAll()
        AdvTree1.Nodes(0).Nodes.Clear()
        Dim cn As New SqlConnection(StrCon)
        cn.Open()
        Dim ds = New DataSet
        Dim da = New SqlDataAdapter("", cn)
        da.SelectCommand.CommandText = "sp_conPlandeCuenta"
        da.SelectCommand.CommandType = CommandType.StoredProcedure
        da.SelectCommand.Parameters.Clear()
        da.SelectCommand.Parameters.AddWithValue("@periodo", periodo)
        da.SelectCommand.Parameters.AddWithValue("@tipo", tipo)
        ' Only tipo = 1 sends the marca parameters. Matching flags pass through as they are,
        ' except that both at 0 is sent as 3 for each. For example, item=0 and unineg=0 sends
        ' @marcaItem=3 and @marcaNegocio=3. Any other tipo, or flag values other than 0 and 1,
        ' sends neither parameter.
        If tipo = 1 Then
            Select Case True
                Case item = 1 And unineg = 1
                    da.SelectCommand.Parameters.AddWithValue("@marcaItem", 1)
                    da.SelectCommand.Parameters.AddWithValue("@marcaNegocio", 1)
                Case item = 0 And unineg = 0
                    da.SelectCommand.Parameters.AddWithValue("@marcaItem", 3)
                    da.SelectCommand.Parameters.AddWithValue("@marcaNegocio", 3)
                Case item = 1 And unineg = 0
                    da.SelectCommand.Parameters.AddWithValue("@marcaItem", 1)
                    da.SelectCommand.Parameters.AddWithValue("@marcaNegocio", 0)
                Case item = 0 And unineg = 1
                    da.SelectCommand.Parameters.AddWithValue("@marcaItem", 0)
                    da.SelectCommand.Parameters.AddWithValue("@marcaNegocio", 1)
            End Select
        End If
        ' The Finally closes the connection even when Fill throws, and the exception still
        ' propagates to the caller.
        Try
            da.Fill(ds, "Imputacion")
        Finally
            cn.Close()
        End Try
        ' The procedure must return four result sets in this order: naturalezas, clases, subclases
        ' and accounts. They are read by index, and the "Imputacion" name applies only to the
        ' first.
        Dim Tabla0 As DataTable = ds.Tables(0)
        Dim Tabla1 As DataTable = ds.Tables(1)
        Dim Tabla2 As DataTable = ds.Tables(2)
        Dim Tabla3 As DataTable = ds.Tables(3)

        AdvTree1.CellEdit = False

        Dim nodo0 As New DevComponents.AdvTree.Node
        Dim nodo1 As New DevComponents.AdvTree.Node
        Dim nodo2 As New DevComponents.AdvTree.Node
        Dim nodo3 As New DevComponents.AdvTree.Node

        ' Each child level is found by rescanning the whole next table and matching on every
        ' parent key column. Clase alone is not enough, because the same Clase number can occur
        ' under different Naturalezas.
        For Each row0 As DataRow In Tabla0.Rows
            nodo0 = New DevComponents.AdvTree.Node
            nodo0.Image = My.Resources.FolderClosed
            nodo0.Cells.Add(New DevComponents.AdvTree.Cell(row0.Item("descripcion").ToString()))
            ' Text holds the full dashed code, while Tag keeps only this level's own padded
            ' segment. Folder levels pass no account, so that segment comes out all zeros.
            nodo0.Text = arma_codigo(row0.Item("Naturaleza"), row0.Item("Clase"), row0.Item("Subclase"))
            'formato naturaleza
            nodo0.Tag = row0.Item("Naturaleza").ToString.PadLeft(lnatu, "0")
            AdvTree1.Nodes(0).Nodes.Add(nodo0)

            For Each row1 As DataRow In Tabla1.Rows
                If row0.Item("Naturaleza") = row1.Item("Naturaleza") Then
                    nodo1 = New DevComponents.AdvTree.Node
                    nodo1.Image = My.Resources.FolderClosed
                    nodo1.Cells.Add(New DevComponents.AdvTree.Cell(row1.Item("descripcion").ToString()))
                    nodo1.Text = arma_codigo(row1.Item("Naturaleza"), row1.Item("Clase"), row1.Item("Subclase"))
                    'formato Clase
                    nodo1.Tag = row1.Item("clase").ToString.PadLeft(lclas, "0")
                    nodo0.Nodes.Add(nodo1)

                    For Each row2 As DataRow In Tabla2.Rows
                        If row1.Item("Clase") = row2.Item("Clase") And row1.Item("Naturaleza") = row2.Item("Naturaleza") Then
                            nodo2 = New DevComponents.AdvTree.Node
                            nodo2.Image = My.Resources.FolderClosed
                            nodo2.Cells.Add(New DevComponents.AdvTree.Cell(row2.Item("descripcion").ToString()))
                            nodo2.Text = arma_codigo(row2.Item("Naturaleza"), row2.Item("Clase"), row2.Item("Subclase"))
                            'formato Subclase
                            nodo2.Tag = row2.Item("subclase").ToString.PadLeft(lsub, "0")
                            nodo1.Nodes.Add(nodo2)

                            For Each row3 As DataRow In Tabla3.Rows
                                If row3.Item("SubClase") = row2.Item("SubClase") And row3.Item("Clase") = row2.Item("Clase") And row3.Item("Naturaleza") = row2.Item("Naturaleza") Then
                                    nodo3 = New DevComponents.AdvTree.Node
                                    nodo3.Image = My.Resources.Accounting16
                                    nodo3.Cells.Add(New DevComponents.AdvTree.Cell(row3.Item("descripcion").ToString()))
                                    ' Only account leaves get a Name, and it is set to their
                                    ' description.
                                    nodo3.Name = row3.Item("descripcion").ToString()
                                    nodo3.Text = arma_codigo(row3.Item("Naturaleza"), row3.Item("Clase"), row3.Item("Subclase"), row3.Item("imputacion"))
                                    'formato Imputacion
                                    nodo3.Tag = row3.Item("imputacion").ToString.PadLeft(lcue, "0")
                                    nodo2.Nodes.Add(nodo3)
                                End If
                            Next
                        End If
                    Next

                End If
            Next

        Next
        AdvTree1.Nodes(0).Expand()

        AdvTree1.AllowUserToReorderColumns = False
        AdvTree1.MultiNodeDragDropAllowed = False
        AdvTree1.DragDropEnabled = False
        LblInfo.Text = ""

    End Sub
    Private Sub AdvTree1_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTree1.NodeDoubleClick
        ' The root is level 0, so level 4 is an account leaf. Double-clicks on folder nodes are
        ' ignored.
        If e.Node.Level = 4 Then
            ' With widths 1, 2, 2 and 4, the code "3-01-05-0027" is returned as "301050027".
            retornoString = e.Node.Text.Replace("-", "")
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AdvTree1.MultiSelect = True
        LblInfo.Text = "Buscando..."
        System.Windows.Forms.Application.DoEvents()
        ' The tree is reloaded before the empty check, so a blank search simply restores the
        ' unfiltered tree.
        Carga_Plan()
        If TextBox1.Text.Trim = "" Then Exit Sub
        Dim contador As Integer
        Dim primera As String
        Dim EstiloResultado As New DevComponents.DotNetBar.ElementStyle
        EstiloResultado.TextColor = Color.Navy
        EstiloResultado.Font = New System.Drawing.Font(AdvTree1.Font.FontFamily, AdvTree1.Font.Size, FontStyle.Bold)
        EstiloResultado.Name = "groupstyle"
        resultados = New List(Of String)
        resultadosori = New List(Of String)
        primera = ""
        Dim codigo, codigoSinGuiones As String

        For Each nodo As DevComponents.AdvTree.Node In AdvTree1.Nodes(0).Nodes
            For Each nodo1 As DevComponents.AdvTree.Node In nodo.Nodes
                For Each nodo2 As DevComponents.AdvTree.Node In nodo1.Nodes
                    For Each nodo3 As DevComponents.AdvTree.Node In nodo2.Nodes
                        ' Index 0 searches the description cell without regard to case. Any other
                        ' index searches the code in Cells(0), either with or without dashes, so
                        ' typing "0105" or "01-05" can both match.
                        If ComboBox1.SelectedIndex = 0 Then
                            If nodo3.Cells(1).Text.ToUpper.Contains(TextBox1.Text.ToUpper) Then
                                ' All three ancestors are expanded so that the highlighted account
                                ' is visible.
                                nodo3.Parent.Parent.Parent.Expand()
                                nodo3.Parent.Parent.Expand()
                                nodo3.Parent.Expand()
                                nodo3.Style = EstiloResultado
                                ' Both lists receive the matches in tree order; resultadosori
                                ' keeps the full set for when the Space key wraps around.
                                resultados.Add(nodo3.Text)
                                resultadosori.Add(nodo3.Text)
                                contador += 1
                                If primera = "" Then
                                    primera = nodo3.Text
                                End If
                            End If
                        Else
                            codigo = nodo3.Cells(0).Text
                            codigoSinGuiones = nodo3.Cells(0).Text.Replace("-", "")
                            If codigo.Contains(TextBox1.Text) Or codigoSinGuiones.Contains(TextBox1.Text) Then
                                nodo3.Parent.Parent.Parent.Expand()
                                nodo3.Parent.Parent.Expand()
                                nodo3.Parent.Expand()
                                nodo3.Style = EstiloResultado
                                resultados.Add(nodo3.Text)
                                resultadosori.Add(nodo3.Text)
                                contador += 1
                                If primera = "" Then
                                    primera = nodo3.Text
                                End If
                            End If
                        End If
                    Next
                Next
            Next
        Next

        AdvTree1.Focus()
        If resultados.Count > 0 Then
            ' The first match is selected right away, so it is removed from the pending list and
            ' Space moves on to the second match.
            resultados.RemoveAt(0)
            AdvTree1.SelectedNode = AdvTree1.FindNodeByText(primera)
        End If
        ' contador counts every match, including the one that is already selected.
        LblInfo.Text = contador.ToString + " Resultados"

    End Sub

    ''' <summary>
    ''' resultados holds the matches not yet visited by Space, and resultadosori holds every match
    ''' from the last search.
    ''' </summary>
    Dim resultados As New List(Of String)
    Dim resultadosori As New List(Of String)
    ''' <summary>
    ''' Walks a standard TreeView depth-first with an explicit stack instead of recursion. Siblings
    ''' are pushed in order, so they are popped, and therefore listed, last to first. matchWholeWord
    ''' selects exact text equality; otherwise any substring matches.
    ''' </summary>
    Private Function FindNodeText(ByVal treeView As TreeView, ByVal nodeText As String, ByVal matchWholeWord As Boolean) As List(Of TreeNode)
        Dim nodeList As New List(Of TreeNode)
        Dim nodeStack As New Stack(Of TreeNode)
        For i As Integer = 0 To treeView.Nodes.Count - 1
            nodeStack.Push(treeView.Nodes(i))
        Next
        While nodeStack.Count <> 0
            Dim node As TreeNode = nodeStack.Pop()
            If matchWholeWord Then
                If node.Text = nodeText Then
                    nodeList.Add(node)
                End If
            Else
                If node.Text.Contains(nodeText) Then
                    nodeList.Add(node)
                End If
            End If
            For i As Integer = 0 To node.Nodes.Count - 1
                nodeStack.Push(node.Nodes(i))
            Next
        End While
        Return nodeList
    End Function

    ''' <summary>
    ''' Pads each segment to its configured width and joins the four with dashes. For example, with
    ''' widths 1, 2, 2 and 4, ("3","1","5","27") gives "3-01-05-0027", and an omitted account gives
    ''' "3-01-05-0000". PadLeft never truncates, so a value longer than its width is kept whole.
    ''' </summary>
    Private Function arma_codigo(ByVal nat As String, ByVal clase As String, ByVal subclase As String, Optional ByVal cuenta As String = "") As String
        nat = nat.PadLeft(lnatu, "0")
        clase = clase.PadLeft(lclas, "0")
        subclase = subclase.PadLeft(lsub, "0")
        Return nat + "-" + clase + "-" + subclase + "-" + cuenta.PadLeft(lcue, "0")
    End Function

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Marking Enter as handled stops the text box from treating the key itself, and the search
        ' runs as if the button had been pressed.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Button1.PerformClick()
        End If
        ' Escape closes the form without setting retornoString.
        If e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub

    Private Sub AdvTree1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AdvTree1.KeyDown
        ' Each Space press selects the next pending match. When none remain, the list is refilled
        ' from resultadosori and the cycle starts again at the first match. With three matches A,
        ' B and C, the presses select B, C, A, B, and so on.
        If e.KeyCode = Keys.Space Then
            If resultados.Count > 0 Then
                Dim s As String
                s = resultados.Item(0)
                resultados.RemoveAt(0)
                AdvTree1.SelectedNode = AdvTree1.FindNodeByText(s)
                e.Handled = True
            Else
                If resultadosori.Count > 0 Then
                    ' ToList makes a copy, so the removals below never shrink resultadosori.
                    resultados = resultadosori.ToList
                    Dim s As String
                    s = resultados.Item(0)
                    resultados.RemoveAt(0)
                    AdvTree1.SelectedNode = AdvTree1.FindNodeByText(s)
                    e.Handled = True
                End If
            End If
        End If
        ' Escape in the tree sends focus back to the search box with its text selected, ready for
        ' a new search.
        If e.KeyCode = Keys.Escape Then
            TextBox1.Focus()
            TextBox1.SelectAll()
        End If

        If e.KeyCode = Keys.Enter Then
            ' Enter returns a code only for an account leaf. On a folder node it does nothing.
            If AdvTree1.SelectedNode IsNot Nothing AndAlso AdvTree1.SelectedNode.Level = 4 Then
                Dim nodo As New DevComponents.AdvTree.Node
                If IsNothing(AdvTree1.SelectedNode) = False Then
                    nodo = AdvTree1.SelectedNode
                    retornoString = nodo.Text.Replace("-", "")
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub AdvTree1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AdvTree1.KeyPress
    End Sub
End Class
