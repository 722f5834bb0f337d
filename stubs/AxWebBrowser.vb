' Stand-in for AxSHDocVw.AxWebBrowser, Internet Explorer's ActiveX browser control, which needs
' COM and Windows. It fetches nothing: it keeps the current address with a back and forward
' history and shows that address as its text.
Namespace Global.AxSHDocVw

    Public Class AxWebBrowser
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly backList As New System.Collections.Generic.Stack(Of String)
        Private ReadOnly forwardList As New System.Collections.Generic.Stack(Of String)

        Public Property ContainingControl As ContainerControl
        Public Property OcxState As AxHost.State
        Public Property StatusBar As Boolean

        Public Sub New()
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub Navigate(ByVal url As String)
            If Text <> "" Then backList.Push(Text)
            forwardList.Clear()
            Text = url
        End Sub

        ' Like the real control, these throw when there is no page to go to.
        Public Sub GoBack()
            If backList.Count = 0 Then Throw New InvalidOperationException("No page to go back to.")
            forwardList.Push(Text)
            Text = backList.Pop()
        End Sub

        Public Sub GoForward()
            If forwardList.Count = 0 Then Throw New InvalidOperationException("No page to go forward to.")
            backList.Push(Text)
            Text = forwardList.Pop()
        End Sub

        ' Reloading and stopping have nothing to fetch or cancel here.
        Public Sub Refresh2()
        End Sub

        Public Sub [Stop]()
        End Sub

    End Class

End Namespace
