' Stand-in for the project's web service (wsSiMGA), for running and testing here.
' Usage: dotnet wsSiMGA.dll DATA.xml [URL]   (URL defaults to http://localhost:80)
Imports System.IO
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Http
Imports Microsoft.AspNetCore.StaticFiles
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.Extensions.FileProviders
Imports SoapCore

Module Program

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("Usage: dotnet wsSiMGA.dll DATA.xml [URL]")
            Return 2
        End If
        Dim datos = Path.GetFullPath(args(0))
        Dim url = If(args.Length > 1, args(1), "http://localhost:80")
        Dim archivos = Path.Combine(Path.GetDirectoryName(datos), "archivos")
        Directory.CreateDirectory(archivos)

        Dim builder = WebApplication.CreateBuilder()
        builder.Services.AddSoapCore()
        builder.Services.AddSingleton(Of IwsSiMGA)(New Servicio(datos))
        Dim app = builder.Build()

        ' Files of the Internet route: any file in "archivos" beside the data file.
        app.UseStaticFiles(New StaticFileOptions With {
            .FileProvider = New PhysicalFileProvider(archivos),
            .RequestPath = New PathString("/archivos"),
            .ServeUnknownFileTypes = True,
            .DefaultContentType = "application/octet-stream"
        })

        CType(app, IApplicationBuilder).UseSoapEndpoint(Of IwsSiMGA)(
            "/wsSiMGA/wsSimga.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)

        app.Run(url)
        Return 0
    End Function

End Module
