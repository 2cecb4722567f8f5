''' <summary>
''' Answers the modal window (a message box or the folder picker) that an action opens, as a user
''' would: clicks its button of that text and hands back the message box's text. A window left
''' open would wait for ever under Xvfb.
''' </summary>
Module Dialogs

    Public Function Answer(ByVal action As Action, Optional ByVal reply As String = "OK") As String
        Dim Said As String = Nothing
        Dim Clock As New Timer With {.Interval = 50}
        AddHandler Clock.Tick,
            Sub()
                For Each F As Form In Application.OpenForms
                    If F.Modal Then
                        Clock.Stop()
                        ' Mono's message box draws its text and keeps it in this field.
                        Dim Field = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If Field IsNot Nothing Then Said = CStr(Field.GetValue(F))
                        Press(F, reply)
                        Exit For
                    End If
                Next
            End Sub
        Clock.Start()
        action()
        Clock.Dispose()
        Return Said
    End Function

    Private Function Press(ByVal Owner As Control, ByVal reply As String) As Boolean
        For Each C As Control In Owner.Controls
            If TypeOf C Is Button AndAlso C.Text = reply Then
                CType(C, Button).PerformClick()
                Return True
            End If
            If Press(C, reply) Then Return True
        Next
        Return False
    End Function

End Module
