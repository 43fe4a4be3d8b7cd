' Updates the shared selectedYear field from the year controls and reloads the data. The handlers
' that reload call ClearTable before ReadADIF, so the table is emptied first. When CheckBox1 is
' checked, ComboBox2 supplies the year; otherwise the current year in strThisYear is used. Timer1
' gives one delayed ReadADIF.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。


    Private Sub CheckBox1_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box only enables ComboBox2 and takes its year; the reload waits until a
        ' year is committed there.
        If Not CheckBox1.Checked Then
            ComboBox2.Enabled = False
            selectedYear = strThisYear
            Call ClearTable()
            Call ReadADIF()
        Else
            ComboBox2.Enabled = True
            selectedYear = ComboBox2.Text
        End If
    End Sub

    Private Sub ComboBox2_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox2.SelectionChangeCommitted
        If CheckBox1.Checked Then
            selectedYear = ComboBox2.Text
            Call ClearTable()
            Call ReadADIF()
        End If
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        If CheckBox1.Checked Then selectedYear = ComboBox2.Text
        TextBox5.Text = ComboBox1.Text
        Call ClearTable()
        Call ReadADIF()
    End Sub


    Private Sub ComboBox3_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox3.SelectionChangeCommitted
        If CheckBox1.Checked Then selectedYear = ComboBox2.Text
        ' Only the chart is refreshed; the table is neither cleared nor reread.
        Call RefreshCfmdChart()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Call ReadADIF()
        ' Disabling the timer on its first tick means each enabling runs ReadADIF once.
        Timer1.Enabled = False
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
