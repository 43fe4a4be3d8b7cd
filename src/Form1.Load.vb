' Fills the mode grid and the mode and award combo boxes at load, copies the file path, title and
' mode from text boxes into shared fields, then starts Timer1. If the path in TextBox1 does not
' exist, a file dialog lets the user choose one, updating both fields and text boxes.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With DataGridView1
            ' RowCount 9 gives rows 0 to 8, and rows 0 to 7 get the mode labels below.
            .RowCount = 9
            .Rows(0).Cells(0).Value = "CW"
            .Rows(1).Cells(0).Value = "FT4"
            .Rows(2).Cells(0).Value = "FT8"
            .Rows(3).Cells(0).Value = "PSK"
            .Rows(4).Cells(0).Value = "RTTY"
            .Rows(5).Cells(0).Value = "SSB"
            .Rows(6).Cells(0).Value = "+Mode"
            .Rows(7).Cells(0).Value = "MIX"

        End With
        ComboBox1.Items.Add("CW")
        ComboBox1.Items.Add("FT4")
        ComboBox1.Items.Add("FT8")
        ComboBox1.Items.Add("PSK")
        ComboBox1.Items.Add("RTTY")
        ComboBox1.Items.Add("SSB")
        ComboBox1.Items.Add("+Mode")
        ComboBox1.Items.Add("MIX")

        ComboBox3.Items.Add("DXCC")
        ComboBox3.Items.Add("WAZ")
        ComboBox3.Items.Add("WAS")
        ComboBox3.Text = "DXCC"


        strTitle = "SummaryBandMode ver1.12"

        Me.Text = "QRX...I am very busy"

        ' These fields are read before the existence check below, so that check tests TextBox1's
        ' text.
        FileADIF = TextBox1.Text
        FileTitle = TextBox2.Text
        ComboBox1.Text = TextBox5.Text

        ' selectedYear starts as the four-digit UTC year string.
        strThisYear = Date.UtcNow.ToString("yyyy")
        selectedYear = strThisYear

        ' ComboBox2 can be used only while CheckBox1 is checked.
        If CheckBox1.Checked Then
            ComboBox2.Enabled = True
        Else
            ComboBox2.Enabled = False
        End If

        If Not File.Exists(FileADIF) Then
            OpenADIF()
        End If

        Timer1.Enabled = True

    End Sub

    Private Sub OpenADIF()
        Try
            ' Cancelling the dialog leaves FileADIF and the text boxes unchanged, and any
            ' exception is caught and ignored.
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            FileADIF = OpenFileDialog1.FileName
            FileTitle = Path.GetFileName(FileADIF)
            TextBox1.Text = FileADIF
            TextBox2.Text = FileTitle
        Catch ex As Exception
        End Try
    End Sub

End Class
