' Stands in for the program's update server (http://www.updates.example/filer/ and
' http://updates.example/filer/, whose host names tools/services points at 127.0.0.1): GET
' /filer/NAME answers the file NAME of the folder given with --updates (versjon.txt, readme.txt and
' the setup file, as published there), 404 where there is none.
Public Module UpdateServer
    Public Folder As String

    Public Function Handle(oRequest As HttpRequest) As HttpResponse
        Dim sName As String = oRequest.Path.Substring("/filer/".Length)
        Dim sFile As String = If(Folder Is Nothing OrElse sName <> IO.Path.GetFileName(sName), Nothing, IO.Path.Combine(Folder, sName))
        If sFile Is Nothing OrElse Not IO.File.Exists(sFile) Then Return HttpResponse.Text(404, "Not found: " & oRequest.Path)
        Return New HttpResponse With {.Bytes = IO.File.ReadAllBytes(sFile), .ContentType = "application/octet-stream"}
    End Function
End Module
