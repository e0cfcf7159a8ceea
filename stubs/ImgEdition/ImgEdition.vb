' Stands in for ImgEdition.exe, the photo editor the program starts on a photo: shows the image named on the command line and ends when its window is closed.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Namespace ImgEdition

    Public Module Program

        Public Sub Main(args As String())
            Application.EnableVisualStyles()
            Dim form As New Form With {.Text = "ImgEdition", .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(640, 480)}
            Dim box As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
            form.Controls.Add(box)
            If args.Length > 0 Then
                ' The program passes a Windows path (backslashes).
                Dim fileName = args(0)
                If Path.DirectorySeparatorChar = "/"c Then fileName = fileName.Replace("\"c, "/"c)
                form.Text = Path.GetFileName(fileName) & " - ImgEdition"
                If File.Exists(fileName) Then
                    Using img = Image.FromFile(fileName)
                        box.Image = New Bitmap(img)
                    End Using
                    Dim area = Screen.PrimaryScreen.WorkingArea
                    form.ClientSize = New Size(Math.Min(box.Image.Width, area.Width - 40), Math.Min(box.Image.Height, area.Height - 60))
                End If
            End If
            Application.Run(form)
        End Sub

    End Module

End Namespace
