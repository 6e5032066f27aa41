' Fills seven group buttons, b_g1 to b_g7, from the t_group row whose g_nom matches each button's
' number. Each button gets that row's g_name as text, its number as Tag, and a picture from the
' folder stored as img_path in prop. Each block loads the file and copies it into a Bitmap. It
' then scales it from b_g1's size, disposes the originals and assigns the scaled copy.
Imports System.Drawing
Imports System.Drawing.Imaging
Partial Public Class touch
    Inherits System.Windows.Forms.Form

#Region "tocuh "
    Public Sub toc()
        ' A failure skips only the failing statement: if FromFile fails, FImg1 stays Nothing, the
        ' Bitmap calls fail too, and the button keeps its text with no image while later groups
        ' still load.
        On Error Resume Next
        Dim p = DLookup2("img_path", "prop") '''         path image
        ''''''''''''''''''''''''''''''''' image 1
        b_g1.Text = DLookup("g_name", "t_group", "g_nom='1'")
        b_g1.Tag = 1
        ' The path is the img_path folder, a backslash, then this group's g_Txte_image file name.
        Dim FImg1 As Image = Image.FromFile(p & "\" & NZ(DLookup("g_Txte_image", "t_group", "g_nom='1'")))
        ' Copying into a new Bitmap lets the loaded image be disposed at once, releasing the file
        ' Image.FromFile holds open.
        Dim GImg1 As New Bitmap(FImg1)
        Dim ResizedIm1 As Bitmap
        ' Width shrinks to a third and height to four fifths: a 150x100 button gives 150 - 150/1.5
        ' = 50 and 100 - 100/5 = 80, so a 50x80 bitmap.
        ResizedIm1 = New Bitmap(GImg1, b_g1.Width - (b_g1.Width / (1.5)), b_g1.Height - (b_g1.Height / (5)))
        FImg1.Dispose()
        GImg1.Dispose()
        b_g1.Image = ResizedIm1

        ''''''''''''''''''''''''''''''''' image 2
        b_g2.Text = DLookup("g_name", "t_group", "g_nom='2'")
        b_g2.Tag = 2
        Dim FImg2 As Image = Image.FromFile(p & "\" & NZ(DLookup("g_Txte_image", "t_group", "g_nom='2'")))
        Dim GImg2 As New Bitmap(FImg2)
        Dim ResizedIm2 As Bitmap
        ' Sized from b_g1 rather than b_g2, as in every later block, so all seven images share
        ' b_g1's dimensions.
        ResizedIm2 = New Bitmap(GImg2, b_g1.Width - (b_g1.Width / (1.5)), b_g1.Height - (b_g1.Height / (5)))
        FImg2.Dispose()
        GImg2.Dispose()
        b_g2.Image = ResizedIm2
        ''''''''''''''''''''''''''''''''' image 3
        b_g3.Text = DLookup("g_name", "t_group", "g_nom='3'")
        b_g3.Tag = 3
        Dim FImg3 As Image = Image.FromFile(p & "\" & NZ(DLookup("g_Txte_image", "t_group", "g_nom='3'")))
        Dim GImg3 As New Bitmap(FImg3)
        Dim ResizedIm3 As Bitmap
        ResizedIm3 = New Bitmap(GImg3, b_g1.Width - (b_g1.Width / (1.5)), b_g1.Height - (b_g1.Height / (5)))
        FImg3.Dispose()
        GImg3.Dispose()
        b_g3.Image = ResizedIm3
        ''''''''''''''''''''''''''''''''' image 4
        b_g4.Text = DLookup("g_name", "t_group", "g_nom='4'")
        b_g4.Tag = 4
        Dim FImg4 As Image = Image.FromFile(p & "\" & NZ(DLookup("g_Txte_image", "t_group", "g_nom='4'")))
        Dim GImg4 As New Bitmap(FImg4)
        Dim ResizedIm4 As Bitmap
        ResizedIm4 = New Bitmap(GImg4, b_g1.Width - (b_g1.Width / (1.5)), b_g1.Height - (b_g1.Height / (5)))
        FImg4.Dispose()
        GImg4.Dispose()
        b_g4.Image = ResizedIm4
        ''''''''''''''''''''''''''''''''' image 5
        b_g5.Text = DLookup("g_name", "t_group", "g_nom='5'")
        b_g5.Tag = 5
        Dim FImg5 As Image = Image.FromFile(p & "\" & NZ(DLookup("g_Txte_image", "t_group", "g_nom='5'")))
        Dim GImg5 As New Bitmap(FImg5)
        Dim ResizedIm5 As Bitmap
        ResizedIm5 = New Bitmap(GImg5, b_g1.Width - (b_g1.Width / (1.5)), b_g1.Height - (b_g1.Height / (5)))
        FImg5.Dispose()
        GImg5.Dispose()
        b_g5.Image = ResizedIm5
        ''''''''''''''''''''''''''''''''' image 6
        b_g6.Text = DLookup("g_name", "t_group", "g_nom='6'")
        b_g6.Tag = 6
        Dim FImg6 As Image = Image.FromFile(p & "\" & NZ(DLookup("g_Txte_image", "t_group", "g_nom='6'")))
        Dim GImg6 As New Bitmap(FImg6)
        Dim ResizedIm6 As Bitmap
        ResizedIm6 = New Bitmap(GImg6, b_g1.Width - (b_g1.Width / (1.5)), b_g1.Height - (b_g1.Height / (5)))
        FImg6.Dispose()
        GImg6.Dispose()
        b_g6.Image = ResizedIm6
        ''''''''''''''''''''''''''''''''' image 7
        b_g7.Text = DLookup("g_name", "t_group", "g_nom='7'")
        b_g7.Tag = 7
        Dim FImg7 As Image = Image.FromFile(p & "\" & NZ(DLookup("g_Txte_image", "t_group", "g_nom='7'")))
        Dim GImg7 As New Bitmap(FImg7)
        Dim ResizedIm7 As Bitmap
        ResizedIm7 = New Bitmap(GImg7, b_g1.Width - (b_g1.Width / (1.5)), b_g1.Height - (b_g1.Height / (5)))
        FImg7.Dispose()
        GImg7.Dispose()
        ' Last group; the button keeps only the resized bitmap, since both sources are already
        ' disposed.
        b_g7.Image = ResizedIm7
    End Sub

#End Region


End Class
