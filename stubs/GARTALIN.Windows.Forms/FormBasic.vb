' Stand-in for GARTALIN.Windows.Forms.FormBasic (the maker's control library cannot be had): a plain
' form whose caption-button settings map onto the form's own.
Namespace GARTALIN.Windows.Forms

    Public Class FormBasic
        Inherits Form

        Public Property DefaultFormSize As Size
        Public Property HeaderFont As Font

        Public Property ShowHelpButton As Boolean
            Get
                Return HelpButton
            End Get
            Set(ByVal value As Boolean)
                HelpButton = value
            End Set
        End Property

        Public Property ShowMaximizeButton As Boolean
            Get
                Return MaximizeBox
            End Get
            Set(ByVal value As Boolean)
                MaximizeBox = value
            End Set
        End Property

        Public Property ShowMinimizeButton As Boolean
            Get
                Return MinimizeBox
            End Get
            Set(ByVal value As Boolean)
                MinimizeBox = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The library's message box: a modal dialog over the owner with the text, the caption and an
    ''' OK button.
    ''' </summary>
    Public Module Messages

        Public Function ShowMessage(ByVal owner As IWin32Window, ByVal text As String, Optional ByVal caption As String = "") As DialogResult
            Return MessageBox.Show(owner, text, caption)
        End Function

    End Module

End Namespace
