''' <summary>
''' Converts PostScript files to PDF through the Ghostscript API (gsdll32.dll; App.config maps it
''' to libgs.so.10 where Mono runs the program).
''' </summary>
Module gsapi

    Private Declare Function gsapi_new_instance Lib "gsdll32.dll" (ByRef instance As IntPtr, ByVal caller_handle As IntPtr) As Integer
    Private Declare Function gsapi_init_with_args Lib "gsdll32.dll" (ByVal instance As IntPtr, ByVal argc As Integer, ByVal argv() As String) As Integer
    Private Declare Function gsapi_exit Lib "gsdll32.dll" (ByVal instance As IntPtr) As Integer
    Private Declare Sub gsapi_delete_instance Lib "gsdll32.dll" (ByVal instance As IntPtr)

    ''' <summary>
    ''' Writes pdf_file from ps_file with the pdfwrite device. Returns True only when Ghostscript
    ''' ran the whole file without an error, so a code that barcode.ps rejects gives False.
    ''' </summary>
    Public Function ConvertFile_mike(ByVal ps_file As String, ByVal pdf_file As String) As Boolean
        Dim instance As IntPtr
        If gsapi_new_instance(instance, IntPtr.Zero) <> 0 Then
            Return False
        End If
        ' Ghostscript opens the files itself, so "\" becomes the separator of this system. The
        ' template runs barcode.ps from another file, which SAFER would forbid.
        Dim args() As String = {"ps2pdf", "-q", "-dNOPAUSE", "-dBATCH", "-dNOSAFER", "-sDEVICE=pdfwrite", _
            "-sOutputFile=" & pdf_file.Replace("\", IO.Path.DirectorySeparatorChar), ps_file.Replace("\", IO.Path.DirectorySeparatorChar)}
        Dim code As Integer = gsapi_init_with_args(instance, args.Length, args)
        Dim exit_code As Integer = gsapi_exit(instance)
        gsapi_delete_instance(instance)
        Return code = 0 And exit_code = 0
    End Function

End Module
