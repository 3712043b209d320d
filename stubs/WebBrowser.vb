' Stand-in for the browser engine behind WebBrowser: Mono's control needs Gecko (libgluezilla),
' which Debian does not ship. This plain control loads file: and http: addresses, shows the
' page's text, keeps the back and forward history and prints the text.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Threading

Namespace Global.System.Windows.Forms

    Public Class WebBrowser
        Inherits UserControl

        Private ReadOnly view As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .BackColor = Color.White}
        Private ReadOnly history As New List(Of String)
        Private position As Integer = -1
        Private printed As Integer

        ''' <summary>The page's HTML; a plain-text document wrapped in PRE, line breaks as CR LF.</summary>
        Public Property DocumentText As String = ""

        Public Sub New()
            Controls.Add(view)
        End Sub

        Public Property Url As Uri
            Get
                Return If(position < 0, Nothing, UriOf(history(position)))
            End Get
            Set(ByVal value As Uri)
                Navigate(value.AbsoluteUri)
            End Set
        End Property

        ''' <summary>An empty address shows an empty page.</summary>
        Public Sub Navigate(ByVal urlString As String)
            history.RemoveRange(position + 1, history.Count - position - 1)
            history.Add(If(urlString = "", "about:blank", urlString))
            position += 1
            LoadPage(history(position))
        End Sub

        ''' <summary>An address without a scheme is taken as an http: address.</summary>
        Private Shared Function UriOf(ByVal urlString As String) As Uri
            Dim address As Uri = Nothing
            If Not Uri.TryCreate(urlString, UriKind.Absolute, address) Then address = New Uri("http://" & urlString)
            Return address
        End Function

        Public Function GoBack() As Boolean
            If position < 1 Then Return False
            position -= 1
            LoadPage(history(position))
            Return True
        End Function

        Public Function GoForward() As Boolean
            If position >= history.Count - 1 Then Return False
            position += 1
            LoadPage(history(position))
            Return True
        End Function

        Public Overrides Sub Refresh()
            MyBase.Refresh()
            If position >= 0 Then LoadPage(history(position))
        End Sub

        ''' <summary>Reads the page on a worker thread and shows it on the control's thread.</summary>
        Private Sub LoadPage(ByVal urlString As String)
            Dim context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
            ThreadPool.QueueUserWorkItem(
                Sub()
                    Dim page As String
                    Try
                        Dim address As Uri = UriOf(urlString)
                        If address.Scheme = "about" Then
                            page = ""
                        ElseIf address.IsFile Then
                            page = File.ReadAllText(address.LocalPath)
                        Else
                            Using client As New WebClient()
                                page = client.DownloadString(address)
                            End Using
                        End If
                    Catch ex As Exception
                        page = "Die Seite " & urlString & " konnte nicht geladen werden." & vbLf & ex.Message
                    End Try
                    page = Regex.Replace(page, "\r?\n", vbCrLf)
                    context.Post(Sub() ShowPage(urlString, page), Nothing)
                End Sub)
        End Sub

        Private Sub ShowPage(ByVal urlString As String, ByVal page As String)
            If position < 0 OrElse history(position) IsNot urlString Then Return
            If page.TrimStart().StartsWith("<") Then
                DocumentText = page
                Dim lines As String = Regex.Replace(page, "<(br|/p|/h\d|/div|/li|/tr)\b[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
                view.Text = WebUtility.HtmlDecode(Regex.Replace(lines, "<[^>]*>", ""))
            Else
                DocumentText = "<PRE>" & page & "</PRE>"
                view.Text = page
            End If
        End Sub

        Public Sub ShowPrintDialog()
            Using dialog As New PrintDialog()
                dialog.Document = PageDocument()
                ' Mono's print dialog closes with OK though no printer is installed.
                If dialog.ShowDialog() = DialogResult.OK AndAlso Not NoPrinter("Drucken") Then dialog.Document.Print()
            End Using
        End Sub

        Public Sub ShowPrintPreviewDialog()
            ' Mono's preview needs an installed printer; without one it asks for it at each paint.
            If NoPrinter("Druckvorschau") Then Return
            Using dialog As New PrintPreviewDialog()
                dialog.Document = PageDocument()
                dialog.ShowDialog()
            End Using
        End Sub

        ''' <summary>Says so, under caption, when no printer is installed.</summary>
        Private Shared Function NoPrinter(ByVal caption As String) As Boolean
            If PrinterSettings.InstalledPrinters.Count > 0 Then Return False
            MessageBox.Show("Es ist kein Drucker installiert.", caption)
            Return True
        End Function

        ''' <summary>Prints the page's text, as many pages as it needs.</summary>
        Private Function PageDocument() As PrintDocument
            Dim document As New PrintDocument()
            AddHandler document.BeginPrint, Sub() printed = 0
            AddHandler document.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    Dim rest As String = view.Text.Substring(printed)
                    Dim chars, lines As Integer
                    e.Graphics.MeasureString(rest, view.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
                    e.Graphics.DrawString(rest, view.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
                    printed += chars
                    e.HasMorePages = printed < view.Text.Length
                End Sub
            Return document
        End Function
    End Class
End Namespace
