' Loads a user-chosen image and prints it centred on a fixed paper size with zero margins, shifted
' sideways by an offset for the selected side. btnPop fills the path box. btnPrint loads the file
' into the shared Bitmap field, sets up PrintDoc, saves the offset and prints. PrintPage then
' draws from that field.
Imports System.Drawing.Printing

Public Class frmMaster

    Dim Bitmap As Bitmap

    Private WithEvents PrintDoc As New PrintDocument

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If txtPath.Text.Trim = "" Then Exit Sub
        Try
            ' Disposing the previous bitmap first releases its file before the field is reloaded.
            If Bitmap IsNot Nothing Then Bitmap.Dispose()
            Bitmap = Nothing
            Bitmap = New Bitmap(txtPath.Text)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            Err.Clear()
            Exit Sub
        End Try

        If Bitmap Is Nothing Then Exit Sub

        '设置分辨率
        Bitmap.SetResolution(300, 300)

        '设置纸张大小（单位：1/100英寸），根据实际情况更改
        Dim w As Integer = 799 '20.3cm
        Dim h As Integer = 1169 '29.7cm
        Dim PaperSize As New PaperSize("BorderlessPrint", w, h)
        ' Settings go on DefaultPageSettings so PrintPage reads the same paper size back from
        ' e.PageSettings.
        With PrintDoc.DefaultPageSettings
            .PaperSize = PaperSize
            .Margins = New Margins(0, 0, 0, 0)
            .Landscape = False
        End With

        '设置文档无边距打印
        PrintDoc.OriginAtMargins = False

        '保存设置
        If optBack.Checked Then
            ' Only the selected side's offset is saved, under key B or F, which the Load handler
            ' reads back.
            SaveSetting("BorderlessPrint", "Master", "B", nmBack.Value.ToString)
        Else
            SaveSetting("BorderlessPrint", "Master", "F", nmFront.Value.ToString)
        End If

        '打印
        PrintDoc.Print()

    End Sub

    Private Sub PrintDoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDoc.PrintPage

        Dim g As Graphics = e.Graphics
        g.PageUnit = GraphicsUnit.Pixel
        'Get image resolution:300 pixel/inch
        Dim dpi As Single = Bitmap.HorizontalResolution
        'Get paper size in 1/100 inch
        Dim ps As PaperSize = e.PageSettings.PaperSize
        'Convert 1/100 inch to pixel
        Dim w As Integer = ps.Width / 100.0F * dpi
        Dim h As Integer = ps.Height / 100.0F * dpi

        ' Front and back prints can be shifted differently horizontally; the vertical shift stays
        ' zero.
        Dim diffX As Integer = IIf(optBack.Checked, nmBack.Value, nmFront.Value)
        Dim diffY As Integer = 0

        ' For a 600-pixel-wide image, X = (2397 - 600) \ 2 = 898 before the offset is added.
        Dim X As Integer = (w - Bitmap.Width) \ 2
        Dim Y As Integer = (h - Bitmap.Height) \ 2
        'Add diff
        X += diffX
        Y += diffY

        g.DrawImage(Bitmap, X, Y)

    End Sub

    Private Sub btnPop_Click(sender As Object, e As EventArgs) Handles btnPop.Click
        Try
            Using dlg As New OpenFileDialog
                dlg.Filter = "2-inch Id Photo(*.jpg;*.jpeg;*.png;*.bmp)|*.jpg;*.jpeg;*.png;*.bmp"
                If dlg.ShowDialog = DialogResult.OK Then
                    txtPath.Text = dlg.FileName
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            Err.Clear()
            Exit Sub
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub frmMaster_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' If a stored value is out of range, that assignment is skipped and the spinner keeps its
        ' current value.
        On Error Resume Next
        nmBack.Value = CInt(Val(GetSetting("BorderlessPrint", "Master", "B", "30")))
        nmFront.Value = CInt(Val(GetSetting("BorderlessPrint", "Master", "F", "0")))
    End Sub

End Class
