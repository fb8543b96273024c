''' <summary>
''' Sets the main form's branding and layout, and switches between trial and full-version behaviour.
''' INIT_OBRILIN first calls Setup_Panel1 to place the footer panel, title, icon and order button.
''' It then reads IS_TRIAL_VERSION to show or hide the order button and to add a demo tag to the
''' window title. ORDER_NOW, which has an event-handler signature, goes through OPEN_ORDERING_URL,
''' which joins APP_TAG onto an ordering page in trial mode and a product page otherwise.
''' </summary>
Module basOBRILIN

    ' ---------------------------------------------------------------
    ' PRODUCT DETAILS
    ' ---------------------------------------------------------------
    Public APP_NAME As String = "Join Text Files"
    Public APP_TAG As String = "join-text-files"
    Public APP_SHORT_DESC As String = "Merge any text or ascii file types quickly and easily."

    ''' <summary>
    ''' The flag is read each time a routine runs, so changing it after INIT_OBRILIN changes which
    ''' page opens but not the title or button.
    ''' </summary>
    Public IS_TRIAL_VERSION As Boolean = True

    Private imgBorder As Drawing.Bitmap

    Public Sub INIT_OBRILIN()
        ' If Setup_Panel1 raises an error, control resumes here, so the title and button
        ' visibility are still set.
        On Error Resume Next
        Setup_Panel1()
        If IS_TRIAL_VERSION Then
            Main.ORDERBUTTON.Visible = True
            Main.Text = APP_NAME & " [Demo]"
        Else
            Main.ORDERBUTTON.Visible = False
            Main.Text = APP_NAME
        End If
    End Sub


    Public Sub Setup_Panel1()
        Dim borderSize As Integer = 10
        With Main
            ' A client width of 600 gives a panel 580 wide that starts at 10, leaving a 10-pixel
            ' margin on each side.
            .Panel1.Width = .ClientRectangle.Width - (borderSize * 2)
            .Panel1.Left = borderSize
            .Panel1.Top = .ClientRectangle.Height - .Panel1.ClientRectangle.Height - borderSize
            .lblCopyright.Text = "Copyright © Contoso Labs"
            .lblCopyright.Left = borderSize
            .lblURL.Left = .Panel1.ClientRectangle.Width - .lblURL.ClientRectangle.Width - borderSize
            ' The division yields a Double, which is rounded when it is assigned to Top.
            .lblCopyright.Top = (.Panel1.ClientRectangle.Height / 2) - (.lblCopyright.ClientRectangle.Height / 2)
            .lblURL.Top = (.Panel1.ClientRectangle.Height / 2) - (.lblURL.ClientRectangle.Height / 2)

            .lblTITLE.Top = 7
            .lblShortDesc.Top = .lblTITLE.Bottom - 2

            .lblTITLE.Text = APP_NAME
            .lblShortDesc.Text = APP_SHORT_DESC

            .ICO.Left = borderSize
            .ICO.Top = 3

            .lblTITLE.Left = .ICO.Right + 7
            .lblShortDesc.Left = .lblTITLE.Left + 1

            .ORDERBUTTON.Top = (.lblLine.ClientRectangle.Height / 2) - (.ORDERBUTTON.ClientRectangle.Height / 2)
            ' The button's Top serves as its right margin, so the gap to the right edge equals the
            ' gap to the top.
            .ORDERBUTTON.Left = .ClientRectangle.Width - .ORDERBUTTON.ClientRectangle.Width - .ORDERBUTTON.Top
        End With
    End Sub

    Public Sub ORDER_NOW(sender As Object, e As EventArgs)
        OPEN_ORDERING_URL()
    End Sub

    Public Sub OPEN_ORDERING_URL()
        On Error Resume Next
        If IS_TRIAL_VERSION Then
            OpenURL("http://www.contoso.example/order/" & APP_TAG)
        Else
            OpenURL("http://www.contoso.example/products/" & APP_TAG)
        End If
    End Sub

End Module
