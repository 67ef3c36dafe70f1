' Sends the page address stored in My.Settings.cururl to the Google Translate web page and shows
' the result in trawin's WebBrowser1, in the language picked in ComboBox1. Button3's handler
' compares the combo text against a fixed list of language names, each tied to a target code in
' its own block, and the last step of a matching block closes this dialog. Option Compare Text
' makes every = comparison on strings ignore case, so a typed "german" matches the "German" block.
' Button1 closes the dialog without navigating, and the stored address is only read here, never
' written.
Option Compare Text
Public Class trans
    Dim brw As New BrowserApplication

    Private Sub trans_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Runs as a straight sequence of independent If blocks rather than an If/ElseIf chain. Each
    ''' block compares the same unchanged ComboBox1.Text against a different name, so at most one
    ''' block can match.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Any runtime error, for example from Navigate or from trawin, is skipped and execution
        ' goes on with the next statement. A failed navigation therefore still reaches Me.Close in
        ' its block.
        On Error Resume Next
        ' An empty box or the placeholder text only shows a message and does not leave the
        ' handler. It then falls through every language check without a match, so the dialog stays
        ' open for another choice.
        If ComboBox1.Text = "" Or ComboBox1.Text = "Select a language" Then
            MsgBox("Please select a language to which you want the current webpage to be translated")
        End If


        ' Each language block follows the same three steps: make trawin visible, navigate its
        ' WebBrowser1 to the translate address built with that block's tl code, and close this
        ' dialog. A new language needs a new block of the same shape with its own name and code.
        If ComboBox1.Text = "Arabic" Then
            ' trawin ends up visible in both branches. When it is already showing, it is hidden
            ' and shown again before the navigation starts.
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            ' sl=auto leaves source-language detection to the service, hl=en sets the service's
            ' own interface language, and tl is the target. For example, "Arabic" gives tl=ar.
            ' My.Settings.cururl is encoded and appended last, after u=, so whatever that setting
            ' holds, query string included, is the address sent for translation.
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=ar&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            ' Close does not end the handler, so the remaining If checks still run after it. None
            ' of them matches, because the combo text is not one of their names.
            Me.Close()
        End If


        If ComboBox1.Text = "Bulgarian" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=bg&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Chinese (Simplified)" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            ' The two Chinese entries differ only in the region part of the code, zh-CN for this
            ' one and zh-TW for the next. The combo text must include the bracketed word exactly,
            ' apart from case, to match either of them.
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=zh-CN&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Chinese (Traditional)" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=zh-TW&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Croatian" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=hr&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Czech" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=cs&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Danish" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=da&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Dutch" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=nl&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "English" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            ' With sl=auto, an English page can also be sent with tl=en. The request goes out
            ' unchanged, and the result depends only on the service.
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=en&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "French" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=fr&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Finnish" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=fi&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "German" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=de&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Greek" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=el&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Hindi" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=hi&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Italian" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=it&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Japanese" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=ja&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Korean" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=ko&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Norwegian" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            ' The name "Norwegian" maps to the code "no". Each entry's tl value is a language
            ' code, not a shortened form of its display name.
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=no&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Polish" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=pl&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Portuguese" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=pt&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Romanian" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=ro&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Russian" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=ru&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        If ComboBox1.Text = "Spanish" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=es&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


        ' This is the last check. Text that matches none of the listed names, such as a misspelt
        ' language typed into the box, passes through every block silently: no navigation, no
        ' message, and the dialog stays open.
        If ComboBox1.Text = "Swedish" Then
            If trawin.Visible = True Then
                trawin.Visible = False
                trawin.Visible = True
            Else
                trawin.Visible = True
            End If
            trawin.WebBrowser1.Navigate("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=sv&u=" & System.Net.WebUtility.UrlEncode(My.Settings.cururl))
            Me.Close()
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes only this dialog. trawin keeps whatever visibility and page it already had, and
        ' My.Settings.cururl is left unchanged.
        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        ' Shows the raw, unencoded value of My.Settings.cururl, which is the same address
        ' Button3's handler encodes and sends. This method has no Handles clause, so it runs only
        ' if it is attached to an event somewhere else.
        MsgBox(My.Settings.cururl)

    End Sub
End Class
