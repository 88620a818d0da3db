' Opens context help from the RECURSOS\AYU\Ayuda.chm file when F1 is pressed on the form, choosing
' a topic ID according to the form's state.
Partial Public Class Empresa_F_General
    Inherits PREFormFicha.FormFicha

    Private Sub Empresa_F_General_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' With the toolbar panel disabled, the topic follows the selected tab.
            If KryptonPanelToolBarFicha.Enabled = False Then
                ' The tab key is lowercased, so matching ignores case. A key not listed here opens
                ' no help at all.
                Select Case JTab.SelectedTab.Key.ToLower
                    Case "empanexo"
                        Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1552")
                    Case "empbanco"
                        Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1553")
                    Case "empdireccion"
                        Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1555")
                    Case "empcontacto"
                        Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1554")
                    Case "empsede"
                        Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1556")
                    Case "emplogo"
                        Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1557")
                    Case "empcontabilidad"
                        Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1558")
                End Select
            Else
                ' With the toolbar panel enabled, the general topic opens whatever tab is
                ' selected.
                Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, "1551")
            End If
        End If
    End Sub
End Class
