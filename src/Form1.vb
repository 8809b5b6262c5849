''' <summary>
''' Lets the user drop an image file on the left picture box, then redraws that image on a button
''' click as a grid of dots, each one coloured from its cell, and shows the result in the second
''' picture box. The drop handler sets both the source path and the save path, and the drawing
''' routine reads them, so a drop has to come before drawing. The button goes through MakeArtImage,
''' which picks a drawing routine by artType. The circle routine reads its cell counts from two text
''' boxes, draws, shows and saves the picture. Every routine handles errors with On Error jumps that
''' end it silently.
''' </summary>
Public Class Form1
    Dim imageFile As String
    Dim saveImageFile As String
    ''' <summary>
    ''' 0 to 3 pick a routine in MakeArtImage; any other value draws nothing.
    ''' </summary>
    Dim artType As Integer = 0 'あーとのタイプ　まる、楕円・・・
    Dim countX As Integer = 30 'あーと　異軸方向サイズ分割
    Dim countY As Integer = 40 'あーと　異軸方向サイズ分割
    ''' <summary>
    ''' The circle routine declares a local xStep that hides this field, because Visual Basic names
    ''' ignore case, so its step is never stored here.
    ''' </summary>
    Dim xstep As Integer
    Dim ystep As Integer
    ''' <summary>
    ''' Set to 0 while an art image is being made and to 1 afterwards.
    ''' </summary>
    Dim artImageDone As Integer = 0 'あーととの作成完了した

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        PictureOrg.AllowDrop = True

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub PictureOrg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureOrg.Click

    End Sub

    Private Sub PictureOrg_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureOrg.DragDrop
        On Error GoTo L0
        ' Takes only the first of the dropped files. DragEnter lets a drop through only when a
        ' file list is present.
        imageFile = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)

        ' A file that is not an image jumps to L0, leaving the picture and its save name as they were.
        Dim oldImage As Image = PictureOrg.Image
        PictureOrg.Image = Image.FromFile(imageFile)
        If oldImage IsNot Nothing Then oldImage.Dispose() ' frees the file that it was read from

        ' Cuts the last four characters and appends the suffix, so C:\a\photo.jpg becomes
        ' C:\a\photopnt.png.
        saveImageFile = imageFile.Substring(0, imageFile.Length - 4) & "pnt.png"

        TextBox1.Text = imageFile
        ' Clears any earlier art, since it was made from the previous picture.
        PictureArt.Image = Nothing 'a-to wa kesu
        Exit Sub
L0:
    End Sub

    Private Sub PictureOrg_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureOrg.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnMakeArtImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMakeArtImage.Click
        ' The counts passed here are replaced inside the circle routine by the values of XCNT and
        ' YCNT.
        MakeArtImage(countX, countY)
    End Sub

    Private Sub MakeArtImage(ByVal xcounts As Integer, ByVal ycounts As Integer) 'artImage Make(まるーら)
        On Error GoTo L0
        artImageDone = 0
        Select Case artType
            Case 0  ' Maru 
                MakeCircleImage(xcounts, ycounts)
            Case 1  ' Ellipse
                MakeEllipseImage(xcounts, ycounts)
            Case 2  ' RoundRectangle 
                MakeRoundRectangleImage(xcounts, ycounts)
            Case 3  ' Rectangle
                MakeRectangleImage(xcounts, ycounts)
        End Select
        ' Still set when the chosen routine left early through its own handler, since that routine
        ' returns normally.
        artImageDone = 1
        Exit Sub
L0:
    End Sub
    Private Sub MakeCopyImage(ByVal xcounts As Integer, ByVal ycounts As Integer) 'artImage Make(まるーら)
        ' These two lines come before On Error, so a failure in them is not sent to L0.
        Dim xpnt As Bitmap = CType(PictureOrg.Image, Bitmap)
        Dim bmp As Bitmap = New Bitmap(xpnt.Width, xpnt.Height)
        Dim w As Integer
        Dim h As Integer
        On Error GoTo L0
        w = PictureOrg.Image.Width
        h = PictureOrg.Image.Height
        For y As Integer = 0 To h - 1
            For x As Integer = 0 To w - 1
                bmp.SetPixel(x, y, xpnt.GetPixel(x, y))
            Next
        Next
        PictureArt.Image = bmp
L0:
    End Sub
    'まあるいが最適と言われたので
    Private Sub MakeCircleImage(ByVal xcounts As Integer, ByVal ycounts As Integer) 'artImage Make(まるーら)
        Dim xpnt As Bitmap = CType(PictureOrg.Image, Bitmap)
        Dim bmp As Bitmap = New Bitmap(xpnt.Width, xpnt.Height)
        Dim w As Integer
        Dim h As Integer
        Dim xx As Integer
        Dim yy As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim cx As Double
        Dim cy As Double
        Dim mx As Double
        Dim my As Double
        Dim d As Double

        Dim myPen As System.Drawing.Pen
        Dim myColor As Color
        Dim xStep As Integer
        Dim yStep As Integer
        Dim rdt As Double
        Dim dt As Rectangle

        On Error GoTo L0

        w = PictureOrg.Image.Width
        h = PictureOrg.Image.Height

        PictureArt.Image = bmp
        Dim gg As Graphics
        gg = PictureArt.CreateGraphics

        ' Val reads the leading number, so "12px" gives 12 and text with no digits gives 0.
        xcounts = Val(XCNT.Text)
        ycounts = Val(YCNT.Text)

        ' Dividing with / gives a Double that is rounded to Integer, so 1000 px across 30 cells
        ' gives 33 px. A count of 0 overflows here and jumps to L0, so nothing is drawn or saved.
        ' A count of twice the size or more rounds to a step of 0, which the loops below would
        ' never get past, so it draws and saves nothing too.
        xStep = w / xcounts
        yStep = h / ycounts
        If xStep = 0 Or yStep = 0 Then Exit Sub
        dt.Width = xStep - 1
        dt.Height = yStep - 1

        myPen = New System.Drawing.Pen(Color.Black)
        ' mx and my are the half-width and half-height of a cell, which serve as both the centre
        ' and the radii of its ellipse; a 33 px step gives 16.5.
        mx = xStep / 2
        my = yStep / 2
        d = mx * my

        ' Only whole cells are drawn. With w = 1000 and xStep = 33, X stops at 957, so pixels 990
        ' to 999 stay blank, as a new bitmap starts.
        For Y = 0 To h - yStep Step yStep
            For X = 0 To w - xStep Step xStep

                ' Each cell takes its colour from its top-left pixel only, not from an average.
                myColor = xpnt.GetPixel(X, Y)

                For yy = 0 To yStep - 1
                    For xx = 0 To xStep - 1
                        ' Gives 0 at the cell centre and 1 on the edge of the ellipse that fits
                        ' the cell. Because the cut-off is 0.8, each dot reaches about 0.89 of the
                        ' half-size, which leaves a gap between dots; at xx = 0 on the middle row,
                        ' rdt = 1 and the pixel is not drawn.
                        rdt = Math.Pow(xx - mx, 2) / Math.Pow(mx, 2) + Math.Pow(yy - my, 2) / Math.Pow(my, 2)
                        If rdt < 0.8 Then
                            ' This stays inside the bitmap, because X is at most w - xStep and xx
                            ' is less than xStep.
                            bmp.SetPixel(X + xx, Y + yy, myColor)
                        End If
                    Next
                Next

            Next

        Next

        PictureArt.Image = bmp
        PictureArt.Refresh()  'Updateでもいいかも
        ' Writes the file to the name set by the drop handler. A failure here, such as having no
        ' name yet, jumps to L0 after the picture is already shown.
        bmp.Save(saveImageFile)

        Exit Sub

L0:
    End Sub
    Private Sub MakeEllipseImage(ByVal xcounts As Integer, ByVal ycounts As Integer) 'artImage Make(まるーら)
        On Error GoTo L0

        Exit Sub

L0:
    End Sub
    Private Sub MakeRoundRectangleImage(ByVal xcounts As Integer, ByVal ycounts As Integer) 'artImage Make(まるーら)
        On Error GoTo L0

        Exit Sub

L0:
    End Sub
    Private Sub MakeRectangleImage(ByVal xcounts As Integer, ByVal ycounts As Integer) 'artImage Make(まるーら)
        On Error GoTo L0

        Exit Sub

L0:
    End Sub
    Private Sub PictureArt_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureArt.Paint

    End Sub

    Private Sub YCNT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
