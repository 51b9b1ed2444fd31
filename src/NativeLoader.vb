''' <summary>
''' Loads a native library into the process, as Form1_Load does with WebView2Loader.dll.
''' </summary>
Public Class NativeLoader
    Public Declare Auto Function LoadLibrary Lib "kernel32" (ByVal lpFileName As String) As IntPtr
End Class
