// Stand-in for IIS hosting the WCF web service: serves the service class that Incidencies.svc
// names as SOAP 1.1 (what basicHttpBinding speaks) at the address of the setting SERVEIWEB_URL
// (default http://127.0.0.1:8733/Incidencies.svc). Each POST is dispatched by its operation to the
// class's [ServiceContract] interface; parameters and results go through DataContractSerializer.
using System.Net;
using System.Reflection;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Linq;

// Each request runs on its own task and gets a fresh service instance. The first element of the
// SOAP Body picks the contract method by name, and the parameters are matched by name in the
// tempuri namespace. Any exception, unwrapped from the reflection wrapper, becomes a status-500
// fault carrying its own message.
const string Tempuri = "http://tempuri.org/";
XNamespace soap = "http://schemas.xmlsoap.org/soap/envelope/";

string url = Environment.GetEnvironmentVariable("SERVEIWEB_URL") ?? "http://127.0.0.1:8733/Incidencies.svc";
string svc = File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Incidencies.svc"));
string serviceName = Regex.Match(svc, "Service=\"([^\"]+)\"").Groups[1].Value;
Type serviceType = typeof(ServeiWeb.Incidencies).Assembly.GetType(serviceName, throwOnError: true);
Type contract = serviceType.GetInterfaces().First(i => i.GetCustomAttribute<ServiceContractAttribute>() != null);

var listener = new HttpListener();
listener.Prefixes.Add(url.TrimEnd('/') + "/");
listener.Start();
Console.WriteLine($"{serviceName} ({contract.Name}) listening on {url}");

while (true)
{
    var context = listener.GetContext();
    _ = Task.Run(() => Serve(context));
}

void Serve(HttpListenerContext context)
{
    string response;
    try
    {
        var body = XDocument.Load(context.Request.InputStream).Root.Element(soap + "Body").Elements().First();
        MethodInfo operation = contract.GetMethod(body.Name.LocalName)
                               ?? throw new InvalidOperationException("Unknown operation " + body.Name.LocalName);
        object[] args = operation.GetParameters().Select(p => ReadParameter(body, p)).ToArray();
        object result = operation.Invoke(Activator.CreateInstance(serviceType), args);

        var xml = new StringBuilder();
        using (var writer = XmlWriter.Create(xml, new XmlWriterSettings { OmitXmlDeclaration = true }))
        {
            writer.WriteStartElement(operation.Name + "Response", Tempuri);
            new DataContractSerializer(operation.ReturnType, operation.Name + "Result", Tempuri).WriteObject(writer, result);
            writer.WriteEndElement();
        }
        response = Envelope(xml.ToString());
    }
    catch (Exception ex)
    {
        var error = ex is TargetInvocationException { InnerException: not null } ? ex.InnerException : ex;
        context.Response.StatusCode = 500;
        response = Envelope(new XElement(soap + "Fault",
                                         new XElement("faultcode", "s:Client"),
                                         new XElement("faultstring", error.Message)).ToString(SaveOptions.DisableFormatting));
    }
    byte[] bytes = Encoding.UTF8.GetBytes(response);
    context.Response.ContentType = "text/xml; charset=utf-8";
    context.Response.OutputStream.Write(bytes);
    context.Response.Close();
}

object ReadParameter(XElement body, ParameterInfo parameter)
{
    XElement value = body.Element(XName.Get(parameter.Name, Tempuri));
    if (value == null)
        return parameter.HasDefaultValue ? parameter.DefaultValue : null;
    using var reader = value.CreateReader();
    return new DataContractSerializer(parameter.ParameterType, parameter.Name, Tempuri).ReadObject(reader);
}

string Envelope(string content) =>
    $"<s:Envelope xmlns:s=\"{soap.NamespaceName}\"><s:Body>{content}</s:Body></s:Envelope>";
