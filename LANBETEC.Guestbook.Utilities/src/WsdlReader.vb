Imports System.CodeDom
Imports System.CodeDom.Compiler
Imports System.Reflection
Imports Microsoft.VisualBasic
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web
Imports System.Web.HttpContext
Imports System.IO
Imports System.Text
Imports System.Net
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Permissions

''' <summary>
''' Loads a WSDL, generates a SOAP client proxy with CodeDOM, compiles it and calls methods on it by
''' reflection.
''' </summary>
Public Class WsdlReader

    Private serviceMethods As MethodInfo()
    Private param As ParameterInfo()
    Private service As Type
    Private paramTypes As Type()
    Private myProperty As Wsdl.properties
    Private MethodName As String = ""

    ''' <summary>
    ''' Every caller in the stack needs unrestricted security permission. A URL not ending in "wsdl"
    ''' (case-sensitive) gets "?wsdl" appended, so ".../Service.asmx" becomes
    ''' ".../Service.asmx?wsdl".
    ''' </summary>
    <SecurityPermission(SecurityAction.Demand, Unrestricted:=True)> _
    Friend Shared Function CallWebService(ByVal webServiceAsmxUrl As String, ByVal serviceName As String, ByVal methodName As String, ByVal args As Object()) As System.Object
        Try

            ' --- get WSDL ---------------
            Dim client As WebClient = New WebClient()
            ' Connect To the web service
            Dim wsdlStream As Stream
            If Not webServiceAsmxUrl.EndsWith("wsdl") Then
                wsdlStream = client.OpenRead(webServiceAsmxUrl & "?wsdl")
            Else
                wsdlStream = client.OpenRead(webServiceAsmxUrl)
            End If


            Dim description As ServiceDescription
            Try
                description = ServiceDescription.Read(wsdlStream)
            Finally
                wsdlStream.Close()
                client.Dispose()
            End Try

            ' --- Initialize a service description importer -----
            Dim importer As ServiceDescriptionImporter = New ServiceDescriptionImporter()
            importer.ProtocolName = "Soap" ' Use SOAP 1.1.

            importer.AddServiceDescription(description, String.Empty, String.Empty)
            importer.Style = ServiceDescriptionImportStyle.Client

            ' Generate properties to represent primitive values.
            importer.CodeGenerationOptions = CodeGenerationOptions.GenerateProperties

            ' Initialize a Code-DOM tree into which we will import the service.
            Dim nmspace As CodeNamespace = New CodeNamespace()
            Dim unit As CodeCompileUnit = New CodeCompileUnit()
            unit.Namespaces.Add(nmspace)

            ' Import the service into the Code-DOM tree. Thius creates proxy code
            ' that can be used to call the Web service.
            Dim warning As ServiceDescriptionImportWarnings = importer.Import(nmspace, unit)
            ' Any import warning flag at all skips compiling, and the caller receives Nothing.
            If warning = 0 Then
                ' Generate the proxy code
                Dim provider As CodeDomProvider = CodeDomProvider.CreateProvider("CSharp")

                ' Compile the assembly proxy with the 
                ' appropriate references
                Dim assemblyReferences As String() = New String(4) {"System.dll", "System.Web.Services.dll", "System.Web.dll", "System.Xml.dll", "System.Data.dll"}

                ' The generated C# proxy compiles only against the listed framework assemblies.
                ' All compiler errors are joined into one exception message.
                Dim parms As CompilerParameters = New CompilerParameters(assemblyReferences)
                Dim results As CompilerResults = provider.CompileAssemblyFromDom(parms, unit)
                ' Check For Errors
                Dim errors As StringBuilder = New StringBuilder()
                If results.Errors.Count > 0 Then
                    For Each oops As CompilerError In results.Errors
                        errors.AppendLine()
                        errors.Append(oops.ErrorText)
                    Next
                    Throw New Exception("Compile Error Occured calling webservice. Check Debug ouput window." & Environment.NewLine & errors.ToString())
                End If
                ' Finally, Invoke the web service method
                Dim wsvcClass As Object = results.CompiledAssembly.CreateInstance(serviceName)
                ' The CodeNamespace is unnamed, so serviceName is the plain generated class name
                ' without a prefix. GetMethod looks the method up by name only, so an overloaded
                ' name throws AmbiguousMatchException.
                Dim mi As MethodInfo = wsvcClass.GetType().GetMethod(methodName)
                ' args must match the method's parameters in count and type. Errors thrown inside
                ' the proxy arrive wrapped in TargetInvocationException.
                Return mi.Invoke(wsvcClass, args)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' url must be the full WSDL address, because nothing is appended here. On success, service and
    ''' serviceMethods describe the proxy for the first service in the WSDL.
    ''' </summary>
    Private Sub DynamicInvocation(ByVal url As String, ByVal Servicename As String, ByVal Method As String, ByVal Args() As Object)
        Try

            ' Get a WSDL file describing the Service.
            Dim objURI As New System.Uri(url)

            ' First we connect to the Web server and get the WSDL file from the 
            ' server and save it in a file
            Dim objWebRequest As WebRequest = WebRequest.Create(objURI)
            Dim objWebResponse As WebResponse = objWebRequest.GetResponse()
            Dim responseStream As System.IO.Stream = objWebResponse.GetResponseStream
            Dim wsdlDescription As ServiceDescription
            Try
                wsdlDescription = ServiceDescription.Read(responseStream)
            Finally
                objWebResponse.Close()
            End Try
            ' Only the first service is used. The generated proxy class carries this name.
            Dim serviceTypeName As String = wsdlDescription.Services(0).Name

            ' Initialize a service description importer.
            Dim importer As ServiceDescriptionImporter = New ServiceDescriptionImporter()
            importer.AddServiceDescription(wsdlDescription, String.Empty, String.Empty)
            importer.ProtocolName = "Soap"
            importer.CodeGenerationOptions = CodeGenerationOptions.GenerateProperties

            ' Generate a proxy client.
            Dim nmspace As CodeNamespace = New CodeNamespace()
            Dim unit As CodeCompileUnit = New CodeCompileUnit()
            unit.Namespaces.Add(nmspace)

            ' Import the service into the Code-DOM tree. This creates proxy code
            ' that uses the service.
            Dim warning As ServiceDescriptionImportWarnings = importer.Import(nmspace, unit)

            If warning = 0 Then
                ' Generate the proxy code and write to it from the CodeProvider object.
                Dim providerS As StringWriter = New StringWriter(System.Globalization.CultureInfo.CurrentCulture)
                Dim provider As CodeDomProvider = New Microsoft.CSharp.CSharpCodeProvider()

                provider.GenerateCodeFromNamespace(nmspace, providerS, New CodeGeneratorOptions())

                ' Compile the assembly proxy with the appropriate references
                Dim assemblyReferences() As String = {"System.dll", "System.Web.Services.dll", "System.Xml.dll"}

                Dim parameters As CompilerParameters = New CompilerParameters(assemblyReferences)
                parameters.GenerateExecutable = False
                parameters.GenerateInMemory = True
                parameters.TreatWarningsAsErrors = False
                parameters.WarningLevel = 4

                Dim results As CompilerResults = New CompilerResults(New TempFileCollection())
                results = provider.CompileAssemblyFromDom(parameters, unit)

                Dim proxyAssembly As System.Reflection.Assembly = results.CompiledAssembly

                ' This plain-name lookup works because the proxy was generated into an unnamed
                ' namespace.
                service = proxyAssembly.GetType(serviceTypeName)
                serviceMethods = service.GetMethods()
                For Each mi As MethodInfo In serviceMethods
                    If mi.Name = "Discover" Then
                        Exit Sub
                    End If
                Next

            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Needs param, myProperty, service, serviceMethods and MethodName set beforehand. Each
    ''' MyValue(i) is converted to TypeParameter(i) for i from 0 to param.Length - 1, so "42" with
    ''' Int32 becomes 42.
    ''' </summary>
    Public Sub Invoke()
        Dim args(param.Length - 1) As Object ' here array size fixed.
        ' this count parameter for particular method
        Dim count As Integer
        Try
            For count = 0 To param.Length - 1
                args(count) = Convert.ChangeType(myProperty.MyValue(count), myProperty.TypeParameter(count))
            Next
            ' Creating instance for service class
            For Each mi As MethodInfo In serviceMethods
                If (mi.Name = MethodName) Then
                    ' A fresh proxy instance is made for each call, so no state carries between
                    ' invocations.
                    Dim objType As Object = Activator.CreateInstance(service)
                    Dim result As Object = mi.Invoke(objType, args)

                    Exit For
                End If
            Next
        Catch e1 As Exception
            Throw
        End Try
    End Sub
End Class
