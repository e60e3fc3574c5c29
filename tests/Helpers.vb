''' <summary>
''' What the tests share: small pictures written to a new folder, a game dealt from a layout, the
''' player's clicks and keys, and an answer for each modal window that the code opens.
''' </summary>
Module Helpers

    ''' <summary>Writes a small picture under each name into a new folder, and returns the folder.</summary>
    Function NewFolder(ByVal ParamArray names() As String) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        For Each name As String In names
            Dim file As String = IO.Path.Combine(folder, name)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            Using picture As New Bitmap(8, 6)
                picture.Save(file)
            End Using
        Next
        Return folder
    End Function

    Private Declare Function seteuid Lib "libc" (ByVal uid As Integer) As Integer

    ''' <summary>
    ''' Runs act as the user nobody while the tests run as root, who could read any folder, so that
    ''' a folder without read rights stays closed to the code as it is to a player.
    ''' </summary>
    Sub AsPlayer(ByVal act As Action)
        seteuid(65534)
        Try
            act()
        Finally
            seteuid(0)
        End Try
    End Sub

    ''' <summary>
    ''' Deals one card a letter of layout, the same letter the same picture, as frmTitle leaves
    ''' Card_List (Mode and the players are the caller's), and runs the game window modally as
    ''' frmTitle does; moves plays it once it shows. Returns what the windows it opened showed.
    ''' </summary>
    Function Play(ByVal layout As String, ByVal moves As Action(Of frmMain)) As List(Of String)
        Dim folder As String = NewFolder(layout.Distinct().Select(Function(letter) letter & ".png").ToArray())
        Card_List.Clear()
        For Each letter As Char In layout
            Card_List.Add(IO.Path.Combine(folder, letter & ".png"))
        Next
        Card_Color = Color.Blue
        Using game As New frmMain
            Return Answered(Sub() game.ShowDialog(), moves)
        End Using
    End Function

    Function Card(ByVal game As frmMain, ByVal i As Integer) As PictureBox
        Return game.pnlMat.Controls("picCard" & i)
    End Function

    Sub ClickCard(ByVal game As frmMain, ByVal i As Integer)
        Raise(Card(game, i), "OnClick", EventArgs.Empty)
    End Sub

    Sub Press(ByVal game As frmMain, ByVal key As Keys)
        Raise(game, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ''' <summary>Raises an event of the control as Windows Forms does for the player's input.</summary>
    Private Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Runs act. Each modal window that opens meanwhile is described, or played with moves if it
    ''' is a game, then closed with its own button where it has one (or else, and then said). Returns
    ''' the descriptions in the order the windows opened.
    ''' </summary>
    Function Answered(ByVal act As Action, Optional ByVal moves As Action(Of frmMain) = Nothing) As List(Of String)
        Dim said As New List(Of String)
        Dim seen As New List(Of Form)
        Dim failure As Exception = Nothing
        Dim answer As EventHandler =
            Sub()
                For Each shown As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If shown.Modal AndAlso Not seen.Contains(shown) Then
                        seen.Add(shown)
                        If moves IsNot Nothing AndAlso TypeOf shown Is frmMain Then
                            Try
                                moves(shown)
                            Catch ex As Exception
                                failure = ex
                            End Try
                        Else
                            said.Add(Describe(shown))
                        End If
                        Dim closing As Boolean = False
                        AddHandler shown.FormClosing, Sub() closing = True
                        If shown.Controls.ContainsKey("btnClose") Then
                            CType(shown.Controls("btnClose"), Button).PerformClick()
                            If Not closing Then said.Add(shown.Name & " stays open")
                        End If
                        If Not closing Then shown.Close()
                    End If
                Next
            End Sub
        AddHandler Application.Idle, answer
        Try
            act()
        Finally
            RemoveHandler Application.Idle, answer
        End Try
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return said
    End Function

    ''' <summary>
    ''' A picture's path; the text of the rules; the colour of each card of a game; the labels that
    ''' a result shows.
    ''' </summary>
    Private Function Describe(ByVal shown As Form) As String
        If TypeOf shown Is frmPicture Then Return shown.Tag
        If TypeOf shown Is frmPlay Then Return CType(shown, frmPlay).lblPlay.Text
        If TypeOf shown Is frmMain Then
            Return String.Join(",", CType(shown, frmMain).pnlMat.Controls.OfType(Of PictureBox)().Select(Function(c) c.BackColor.Name))
        End If
        If TypeOf shown Is frmResult Then
            Dim result As frmResult = shown
            Dim labels() As Label = {result.lblMes, result.lblCount, result.lblPlayer1, result.lblPear1, result.lblPlayer2, result.lblPear2}
            Return String.Join(" ", labels.Where(Function(l) l.Visible).Select(Function(l) l.Text))
        End If
        Return shown.Name
    End Function

End Module
