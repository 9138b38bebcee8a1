Partial Public Class CT435_Utilities
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    'These fonts need to be here because they are used by the routine to display errors
    'But then used again be the update tab. This feels overkill but it is what we are doing for the moment
    Dim BoldTab As New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
    Dim Tab As New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular)

    Private DeviceConnected As Boolean = False
    Private AdvancedUser As Boolean = False
    Dim dataCollection_FirstRunThrough As Boolean = True

    Dim oConfigArray As New clsConfigArray

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False this call comes from the finalizer, so other managed objects
            ' must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window handle even if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
