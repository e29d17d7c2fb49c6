' Two small progress windows, each wrapping a Form with a ProgressBar and a Label.
' hs_window_progbar builds a borderless, screen-centred form in its constructor and re-applies its
' public size, text and range fields on every show, so those fields must be set before show.
' hs_window_progbar2 is a titled fixed dialog of set size, placed at a given point. In both
' classes the update overloads set the value and optional text and repaint at once; close disposes
' the form, while hide keeps it for a later show.
Imports TKL.Cal, TKL.Format, TKL.Kernel, TKL.Reg, System.IO
Imports Kodama.Win32.Process
Imports System.Web
Imports Microsoft.Win32

Public Class hs_window_progbar
    Public f As New Form
    Public label As New Label
    Public progber As New ProgressBar
    ''' <summary>
    ''' Two fifths of the primary screen width, converted to Integer, so a 1920-pixel screen gives
    ''' 768.
    ''' </summary>
    Public w As Integer = Windows.Forms.Screen.PrimaryScreen.Bounds.Width / 2.5
    Public h As Integer = 80

    Public text As String = ""
    Public max As Integer = 100
    Public min As Integer = 0
    Public val As Integer = 0


    Public Sub New()
        f.ShowInTaskbar = False
        f.FormBorderStyle = FormBorderStyle.None
        f.StartPosition = FormStartPosition.CenterScreen
        f.Visible = False

        f.Height = h
        f.Width = w

        label.Text = text
        label.Width = w - 100
        label.Height = h / 2
        ' With h at 80, the bar fills rows 5 to 45 and the label starts at row 50 below it.
        label.Top = h / 2 + 10
        label.Left = 10
        label.Name = "lab"

        progber.Left = 5
        progber.Width = w - 10
        progber.Height = h / 2
        progber.Top = 5

        progber.Maximum = max
        progber.Minimum = min
        progber.Value = val

        f.Controls.Add(label)
        f.Controls.Add(progber)

    End Sub
    ''' <summary>
    ''' Re-applies w, h, text, max, min and val, so changes made to those fields since construction
    ''' take effect here; the form is then shown owned by form.
    ''' </summary>
    Public Sub show(ByVal form As Form)
        f.Visible = False
        f.Height = h
        f.Width = w

        label.Text = text
        label.Width = w - 100
        label.Height = h / 2
        label.Top = h / 2 + 10
        label.Left = 10
        label.Name = "lab"


        progber.Left = 5
        progber.Width = w - 10
        progber.Height = h / 2
        progber.Top = 5

        progber.Maximum = max
        progber.Minimum = min
        progber.Value = val
        f.Show(form)
    End Sub
    Public Sub update()
        Try
            f.Update()
            progber.Update()
            label.Update()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only values above max are clamped. A value below min makes the ProgressBar throw, the Catch
    ''' swallows that and the bar keeps its old value. The clamp reads the max field, but the bar's
    ''' Maximum was copied from it only at the last show.
    ''' </summary>
    Public Sub update(ByVal val As Integer)
        Try
            If val > max Then val = max
            progber.Value = val
            f.Update()
            progber.Update()
            label.Update()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub update(ByVal val_in As Integer, ByVal text_in As String)
        Try
            If val_in > max Then val_in = max
            ' The text is set before the value, so the new text still appears when the value is
            ' rejected.
            label.Text = text_in
            progber.Value = val_in
            f.Update()
            progber.Update()
            label.Update()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' After Dispose this instance cannot be shown again; hide keeps the form for reuse.
    ''' </summary>
    Public Sub close()
        f.Dispose()
    End Sub
    Public Sub hide()
        f.Hide()
    End Sub
End Class
Public Class hs_window_progbar2
    Public f As New Form
    Public label As New Label
    Public progber As New ProgressBar
    Public w As Integer = 450
    Public h As Integer = 150

    Public text As String = ""
    Public max As Integer = 100
    Public min As Integer = 0
    Public val As Integer = 0

    Public Sub New()
        f.ShowInTaskbar = False
        f.FormBorderStyle = FormBorderStyle.FixedDialog

    End Sub
    ''' <summary>
    ''' The size is fixed at 450 by 90 here, so the w and h fields have no effect. The label text is
    ''' cleared on each show, and the location is applied only after Show.
    ''' </summary>
    Public Sub show(ByVal form As Form, ByVal posistion As Point)
        f.Visible = False
        With f
            .Text = "進行状況"
            .ShowIcon = False
            .ShowInTaskbar = False
            .Height = 90
            .Width = 450
            .MaximizeBox = False
            .MinimizeBox = False
            .FormBorderStyle = FormBorderStyle.FixedDialog
        End With

        With progber
            .Width = 400
            .Location = New Point(25, 10)
        End With

        With label
            .Location = New Point(25, 40)
            .Text = ""
            .AutoSize = True

        End With
        f.Controls.Add(label)
        f.Controls.Add(progber)
        f.Show(form)
        f.Location = posistion

    End Sub
    Public Sub update()
        Try
            f.Update()
            progber.Update()
            label.Update()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub update(ByVal val As Integer)
        Try
            ' The max field is never copied to this bar, so the bar's own default range is what
            ' limits values; anything outside it is rejected silently by the Catch.
            If val > max Then val = max
            progber.Value = val
            f.Update()
            progber.Update()
            label.Update()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub update(ByVal val_in As Integer, ByVal text_in As String)
        Try
            If val_in > max Then val_in = max
            label.Text = text_in
            progber.Value = val_in
            f.Update()
            progber.Update()
            label.Update()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub close()
        f.Dispose()
    End Sub
    Public Sub hide()
        f.Hide()
    End Sub
End Class
