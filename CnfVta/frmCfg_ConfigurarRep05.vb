Imports System.IO

''' <summary>
''' The three groups of report 05, saved by "Grabar" in Rep05.xml in the current folder (the POS
''' data folder): GroupBox1 Sales (boxes 1-25), GroupBox2 Adjustments (26-50) and GroupBox3
''' Receipts (51-75); in each row Clase_TextBoxStringN holds Desc and Clase_TextBoxEnteroN Plus.
''' </summary>
Partial Public Class frmCfg_ConfigurarRep05
    Inherits System.Windows.Forms.Form

    Private ReadOnly strGrupos() As String = {"Sales", "Adjustments", "Receipts"}
    Private Const strArchivo As String = "Rep05.xml"

    Private Sub frmCfg_ConfigurarRep05_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not File.Exists(strArchivo) Then Exit Sub
        Dim ds As New DataSet
        ds.ReadXml(strArchivo)
        For g As Integer = 0 To 2
            If Not ds.Tables.Contains(strGrupos(g)) Then Continue For
            Dim dt As DataTable = ds.Tables(strGrupos(g))
            For i As Integer = 0 To Math.Min(dt.Rows.Count, 25) - 1
                Caja("Clase_TextBoxString", g * 25 + i + 1).Text = dt.Rows(i)("Desc").ToString
                Caja("Clase_TextBoxEntero", g * 25 + i + 1).Text = dt.Rows(i)("Plus").ToString
            Next
        Next
    End Sub

    ''' <summary>
    ''' "Grabar" writes the three groups in row order, leaving out rows with no Desc and no Plus.
    ''' </summary>
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        If e.Button IsNot ConsultarGrupos Then Exit Sub
        Dim ds As New DataSet("Rep05")
        For g As Integer = 0 To 2
            Dim dt As DataTable = ds.Tables.Add(strGrupos(g))
            dt.Columns.Add("Desc", GetType(String))
            dt.Columns.Add("Plus", GetType(String))
            For n As Integer = g * 25 + 1 To g * 25 + 25
                Dim strDesc As String = Caja("Clase_TextBoxString", n).Text
                Dim strPlus As String = Caja("Clase_TextBoxEntero", n).Text
                If strDesc <> "" OrElse strPlus <> "" Then dt.Rows.Add(strDesc, strPlus)
            Next
        Next
        ds.WriteXml(strArchivo, XmlWriteMode.WriteSchema)
        MessageBox.Show("Grupos grabados", "Configurar reporte 05", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Function Caja(ByVal strNombre As String, ByVal n As Integer) As TextBox
        Return CType(Me.Controls.Find(strNombre & n, True)(0), TextBox)
    End Function
End Class
