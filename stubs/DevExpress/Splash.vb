' Stand-in for DevExpress.XtraSplashScreen and DevExpress.XtraWaitForm (not served by any registry):
' SplashScreenManager shows one wait form modeless on the calling thread and closes it again.
Imports System.ComponentModel

Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
        Inherits Component
        Private Shared shownForm As Form
        Public Property ClosingDelay As Integer

        Public Sub New(parentForm As Form, waitFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
        End Sub

        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            If shownForm IsNot Nothing Then
                If throwExceptionIfAlreadyOpened Then Throw New InvalidOperationException("The splash form has already been opened.")
                Return
            End If
            ' The form runs modeless on the calling thread, and parentForm and both fade flags are
            ' ignored; DevExpress shows its wait form on a thread of its own.
            shownForm = CType(Activator.CreateInstance(formType), Form)
            shownForm.Show()
            shownForm.Refresh()
        End Sub

        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If shownForm Is Nothing Then
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("The splash form has already been closed.")
                Return
            End If
            shownForm.Close()
            shownForm = Nothing
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraWaitForm
    Public Class WaitForm
        Inherits DevExpress.XtraEditors.XtraForm

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            TopMost = True
        End Sub
    End Class
End Namespace
