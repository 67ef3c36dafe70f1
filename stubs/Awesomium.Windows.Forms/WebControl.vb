' Stand-in for Awesomium.Windows.Forms' WebControl, the page view of the Awesomium Chromium
' renderer, which is Windows-only native code and not to be had here. It renders no web pages and
' fetches nothing from the network: it shows the page's title and address and, for a local page,
' its text and its links. Clicking a link navigates; a link with target="_blank" raises
' ShowCreatedWebView instead. Like the real control, it raises the load events after the Source
' setter has returned.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Awesomium.Core

Namespace Awesomium.Windows.Forms

    Public Class WebControl
        Inherits Control

        Public Event LoadingFrame As EventHandler(Of LoadingFrameEventArgs)
        Public Event LoadingFrameComplete As EventHandler(Of FrameEventArgs)
        Public Event LoadingFrameFailed As EventHandler(Of LoadingFrameFailedEventArgs)
        Public Event ShowCreatedWebView As EventHandler(Of ShowCreatedWebViewEventArgs)

        ''' <summary>
        ''' This stub only stores NavigationInfo and ViewType and never reads them. The real
        ''' control's ViewType chooses between a windowed and an offscreen view.
        ''' </summary>
        Public Property NavigationInfo As NavigationInfo
        Public Property ViewType As WebViewType
        ''' <summary>The text the user has selected in the page.</summary>
        Public Property SelectedText As String = ""

        Private _source As Uri
        Private _zoom As Integer = 100
        Private pageText As String = ""
        Private links As New List(Of (Text As String, Target As Uri, NewView As Boolean, Bounds As RectangleF))
        Private backList As New Stack(Of Uri), forwardList As New Stack(Of Uri)
        Private WithEvents loadTimer As New Timer With {.Interval = 1}

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Title As String = ""

        ''' <summary>Setting it navigates; the load events follow once the setter has returned.</summary>
        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(ByVal value As Uri)
                If _source IsNot Nothing Then backList.Push(_source)
                forwardList.Clear()
                _source = value
                loadTimer.Start()
            End Set
        End Property

        ''' <summary>The zoom, in percent.</summary>
        Public Property Zoom As Integer
            Get
                Return _zoom
            End Get
            Set(ByVal value As Integer)
                _zoom = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Throws, as the real control does, when there is no page to go back to.</summary>
        Public Sub GoBack()
            Dim previous = backList.Pop()
            forwardList.Push(_source)
            _source = previous
            loadTimer.Start()
        End Sub

        Public Sub GoForward()
            Dim [next] = forwardList.Pop()
            backList.Push(_source)
            _source = [next]
            loadTimer.Start()
        End Sub

        ''' <summary>
        ''' The stub ignores ignoreCache. It reads local files again each time and fetches nothing
        ''' else.
        ''' </summary>
        Public Sub Reload(ByVal ignoreCache As Boolean)
            loadTimer.Start()
        End Sub

        ''' <summary>Returns how many times the text stands in the page's text.</summary>
        Public Function Find(ByVal searchText As String, ByVal caseSensitive As Boolean) As Integer
            If searchText = "" Then Return 0
            Dim position = pageText.IndexOf(searchText, If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase))
            While position >= 0
                Find += 1
                position = pageText.IndexOf(searchText, position + searchText.Length, If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase))
            End While
        End Function

        Private Sub loadTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles loadTimer.Tick
            loadTimer.Stop()
            Dim address = _source
            RaiseEvent LoadingFrame(Me, New LoadingFrameEventArgs(address))
            _Title = address.ToString
            pageText = ""
            links.Clear()
            ' Any address that is not a file loads as an empty page and still raises
            ' LoadingFrameComplete. Only a missing local file raises LoadingFrameFailed.
            If address.IsFile Then
                If Not File.Exists(address.LocalPath) Then
                    Invalidate()
                    RaiseEvent LoadingFrameFailed(Me, New LoadingFrameFailedEventArgs(address, "The file was not found."))
                    Return
                End If
                Dim html = File.ReadAllText(address.LocalPath)
                Dim titleMatch = Regex.Match(html, "<title>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If titleMatch.Success Then _Title = Net.WebUtility.HtmlDecode(titleMatch.Groups(1).Value.Trim())
                For Each link As Match In Regex.Matches(html, "<a\s([^>]*)>(.*?)</a>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    Dim href = Regex.Match(link.Groups(1).Value, "href\s*=\s*[""']([^""']*)", RegexOptions.IgnoreCase)
                    Dim target As Uri = Nothing
                    If href.Success AndAlso Uri.TryCreate(address, href.Groups(1).Value, target) Then links.Add((PlainText(link.Groups(2).Value), target, Regex.IsMatch(link.Groups(1).Value, "target\s*=\s*[""']_blank", RegexOptions.IgnoreCase), RectangleF.Empty))
                Next
                pageText = PlainText(Regex.Replace(html, "<head.*?</head>|<a\s.*?</a>", " ", RegexOptions.IgnoreCase Or RegexOptions.Singleline))
            End If
            Invalidate()
            RaiseEvent LoadingFrameComplete(Me, New FrameEventArgs(address))
        End Sub

        Private Shared Function PlainText(ByVal html As String) As String
            Dim text = Net.WebUtility.HtmlDecode(Regex.Replace(html, "<[^>]*>", " "))
            Return String.Join(vbLf, text.Split({vbCr(0), vbLf(0)}).Select(Function(line) Regex.Replace(line, "\s+", " ").Trim()).Where(Function(line) line <> ""))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim size = 9.0F * _zoom / 100
            Using titleFont As New Font(Font.FontFamily, size * 1.5F, FontStyle.Bold), textFont As New Font(Font.FontFamily, size), linkFont As New Font(Font.FontFamily, size, FontStyle.Underline)
                Dim y = 8.0F
                For Each line In {(Title, titleFont, Brushes.Black), (If(_source Is Nothing, "", _source.ToString), textFont, Brushes.Gray), (pageText, textFont, Brushes.Black)}
                    Dim area = e.Graphics.MeasureString(line.Item1, line.Item2, Math.Max(1, Width - 16))
                    e.Graphics.DrawString(line.Item1, line.Item2, line.Item3, New RectangleF(8, y, Width - 16, area.Height))
                    y += area.Height + 6
                Next
                For i = 0 To links.Count - 1
                    Dim area = e.Graphics.MeasureString(links(i).Text, linkFont)
                    links(i) = (links(i).Text, links(i).Target, links(i).NewView, New RectangleF(8, y, area.Width, area.Height))
                    e.Graphics.DrawString(links(i).Text, linkFont, Brushes.Blue, 8, y)
                    y += area.Height + 4
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            Dim link = links.FirstOrDefault(Function(l) l.Bounds.Contains(e.Location))
            If e.Button = MouseButtons.Left AndAlso link.Target IsNot Nothing Then
                If link.NewView Then
                    RaiseEvent ShowCreatedWebView(Me, New ShowCreatedWebViewEventArgs(link.Target))
                Else
                    Source = link.Target
                End If
            End If
            MyBase.OnMouseClick(e)
        End Sub
    End Class
End Namespace
