Imports System.Drawing
Imports System.Net
Public Class hs_img

    ''' <summary>
    ''' Returns True when at least wariaiPasent percent of the pattern's pure-white pixels are also
    ''' pure white at the same coordinates in imgOrign. Only pattern coordinates are read, so the
    ''' original must be at least as wide and tall as the pattern or GetPixel throws.
    ''' </summary>
    Public Shared Function isMachPat(ByVal imgOrign As Image, ByVal imgPat As Image, ByVal wariaiPasent As Integer) As Boolean

        Dim orignImg As New Bitmap(imgOrign)
        Dim patImg As New Bitmap(imgPat)
        Dim p1 As Integer = 0
        Dim p2 As Integer = 0

        Dim col As Color
        For x As Integer = 0 To patImg.Width - 1
            For y As Integer = 0 To patImg.Height - 1
                col = patImg.GetPixel(x, y)
                ' The mean equals exactly 1.0 only when R, G and B are all 255, so any off-white
                ' pixel is skipped.
                If 1.0F = ((col.R / 255.0F) + (col.G / 255.0F) + (col.B / 255.0F)) / 3.0F Then
                    p1 = p1 + 1

                    col = orignImg.GetPixel(x, y)

                    If 1.0F = ((col.R / 255.0F) + (col.G / 255.0F) + (col.B / 255.0F)) / 3.0F Then
                        p2 = p2 + 1
                    End If

                End If
            Next
        Next x

        orignImg.Dispose()
        patImg.Dispose()
        ' Example: 200 white pattern pixels with 150 matching gives 75, which passes a
        ' wariaiPasent of 70. With no white pattern pixels, p2 / p1 is 0/0, which is NaN, and the
        ' method returns False.
        If (p2 / p1) * 100 >= wariaiPasent Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function getAnalyMachPat(ByVal imgOrign As Image, ByVal imgPat As Image) As Integer

        Dim orignImg As New Bitmap(imgOrign)
        Dim patImg As New Bitmap(imgPat)
        Dim p1 As Integer = 0
        Dim p2 As Integer = 0

        Dim col As Color
        For x As Integer = 0 To patImg.Width - 1
            For y As Integer = 0 To patImg.Height - 1
                col = patImg.GetPixel(x, y)
                If 1.0F = ((col.R / 255.0F) + (col.G / 255.0F) + (col.B / 255.0F)) / 3.0F Then
                    p1 = p1 + 1

                    col = orignImg.GetPixel(x, y)

                    If 1.0F = ((col.R / 255.0F) + (col.G / 255.0F) + (col.B / 255.0F)) / 3.0F Then
                        p2 = p2 + 1
                    End If

                End If
            Next
        Next x

        orignImg.Dispose()
        patImg.Dispose()
        ' This is the same count as isMachPat, but it returns the percentage itself, or 0 when the
        ' pattern has no white pixels. The Double is rounded when stored as Integer, so 2 of 3
        ' matches gives 67.
        Dim napuasent As Integer = If(p1 = 0, 0, (p2 / p1) * 100)
        Return napuasent
    End Function

    ''' <summary>
    ''' Returns a new black-and-white copy and leaves img unchanged. Pixels whose mean channel value
    ''' is at or below iThresh become Color.White, the pure white the match methods count. For
    ''' example, a gray of 128 scores about 0.502 and turns black at a threshold of 0.5.
    ''' </summary>
    Public Shared Function getTowColorBitMap(ByVal img As Bitmap, ByVal iThresh As Single) As Bitmap

        Dim bmp2_2 As New Bitmap(img)

        Dim col As Color
        ' 色しきい値の 0.0～ 1.0
        Dim dInt As Single
        For x As Integer = 0 To img.Width - 1
            For y As Integer = 0 To img.Height - 1
                ' ピクセルを取り出し
                col = bmp2_2.GetPixel(x, y)
                ' 濃度を計算
                dInt = ((col.R / 255.0F) + (col.G / 255.0F) + (col.B / 255.0F)) / 3.0F
                ' 抽しきい値より小さいか
                If dInt <= iThresh Then
                    ' 短しきい値より小さい場合 （白に変換）
                    bmp2_2.SetPixel(x, y, Color.White)
                Else
                    ' それ以外（黒に変換）
                    bmp2_2.SetPixel(x, y, Color.Black)
                End If
            Next
        Next x
        Return bmp2_2

    End Function

    Public Shared Function getWebImage(ByVal imageUrl As String) As System.Drawing.Image

        Using wc As New WebClient()
            Using stream As System.IO.Stream = wc.OpenRead(imageUrl)
                ' The image reads its stream for as long as it lives, so it gets a copy that stays open.
                Dim buf As New System.IO.MemoryStream()
                stream.CopyTo(buf)
                ' Network and decode failures propagate to the caller, who owns the returned
                ' image.
                Dim res As Image = Image.FromStream(buf)
                Return res
            End Using
        End Using

    End Function

End Class
