' Lets the user pick a month and type a year, then shows the additive summary from
' ws.ObtenerResumenAditivos for that month, year and strUsuario in a pivot grid. Loading the form
' fills the month list. The button click checks the year, converts the result with
' ConvertToDataTable, sets up RgPivotTable1 and calls Procesar last. The key handler keeps the
' year box to digits.
Imports System.Windows.Forms

Public Class frmAditivos
    Private Sub frmAditivos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaMeses()
    End Sub

    Private Sub CargaMeses()
        Dim dt As New Data.DataTable
        Dim dr As Data.DataRow

        ' ID holds the month number, which the combo returns as SelectedValue. Valor holds the
        ' name that the combo shows.
        dt.Columns.Add("ID")
        dt.Columns.Add("Valor")

        dr = dt.NewRow
        dr(0) = 1
        dr(1) = "Enero"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 2
        dr(1) = "Febrero"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 3
        dr(1) = "Marzo"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 4
        dr(1) = "Abril"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 5
        dr(1) = "Mayo"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 6
        dr(1) = "Junio"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 7
        dr(1) = "Julio"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 8
        dr(1) = "Agosto"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 9
        dr(1) = "Septiembre"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 10
        dr(1) = "Octubre"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 11
        dr(1) = "Noviembre"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr(0) = 12
        dr(1) = "Diciembre"
        dt.Rows.Add(dr)

        ComboBox1.DataSource = dt
        ComboBox1.ValueMember = "ID"
        ComboBox1.DisplayMember = "Valor"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dt As New DataTable

        ' CInt would throw on an empty or non-numeric year, so such a year is only pointed out.
        If Not IsNumeric(TextBox1.Text) Then
            MessageBox.Show("Capture el año a consultar", "Aditivos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The month comes from the selected row's ID, so choosing "Marzo" passes 3.
        dt = ConvertToDataTable(ws.ObtenerResumenAditivos(CInt(ComboBox1.SelectedValue), CInt(TextBox1.Text), strUsuario))

        RgPivotTable1.DataSource = dt
        ' Dia is set as the pivot column and Estacion as the group column, before Procesar runs.
        RgPivotTable1.ColumnaPivote = "Dia"
        RgPivotTable1.ColumnaGrupo = "Estacion"

        ' These three names are given to the pivot as ColumnaExcentas.
        Dim Columnas_Excentas As New List(Of String)
        Columnas_Excentas.Add("IDEstacion")
        Columnas_Excentas.Add("Mes")
        Columnas_Excentas.Add("Anio")

        RgPivotTable1.ColumnaExcentas = Columnas_Excentas

        RgPivotTable1.Procesar()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Digits and control keys such as Backspace get through. Every other key is dropped. Paste
        ' arrives as a control character, so the click handler still checks IsNumeric.
        If Not (IsNumeric(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub

End Class
