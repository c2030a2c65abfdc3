// Stand-in for the Silverlight WCF client that the phone's generated proxy (Reference.cs) was made
// for: ClientBase<T> with its configuration-name constructors reading ServiceReferences.ClientConfig,
// InvokeAsync, and ChannelBase<T>.BeginInvoke/EndInvoke making real SOAP 1.1 calls (basicHttpBinding).
// The setting SERVEIWEB_URL, when set, moves the endpoint as it moves the service's host.
// Calls complete at once, on the caller's thread.
using System;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Net.Http;
using System.Reflection;
using System.Runtime.Serialization;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Linq;
using System.ServiceModel.Channels;

namespace System.ServiceModel
{
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ServiceContractAttribute : Attribute
    {
        public string ConfigurationName { get; set; }
    }

    [AttributeUsage(AttributeTargets.Method)]
    public sealed class OperationContractAttribute : Attribute
    {
        public bool AsyncPattern { get; set; }
        public string Action { get; set; }
        public string ReplyAction { get; set; }
    }

    public class CommunicationException : Exception
    {
        public CommunicationException(string message, Exception innerException = null) : base(message, innerException) { }
    }

    public class EndpointAddress
    {
        public EndpointAddress(string uri) => Uri = new Uri(uri);
        public Uri Uri { get; }
    }

    public interface ICommunicationObject
    {
        IAsyncResult BeginOpen(AsyncCallback callback, object state);
        void EndOpen(IAsyncResult result);
        IAsyncResult BeginClose(AsyncCallback callback, object state);
        void EndClose(IAsyncResult result);
    }

    public interface IClientChannel
    {
        T GetProperty<T>() where T : class;
    }

    public abstract class ClientBase<TChannel> : ICommunicationObject where TChannel : class
    {
        private const string Tempuri = "http://tempuri.org/";
        private static readonly HttpClient Http = new HttpClient();
        private TChannel _channel;

        protected ClientBase() : this((string)null) { }

        protected ClientBase(string endpointConfigurationName) => Endpoint = ReadEndpoint(endpointConfigurationName);

        protected ClientBase(string endpointConfigurationName, string remoteAddress) : this(endpointConfigurationName, new EndpointAddress(remoteAddress)) { }

        /// <summary>
        /// The configuration name is ignored and only the given address is kept, whereas WCF also
        /// takes the binding and other settings from the named endpoint of the configuration.
        /// </summary>
        protected ClientBase(string endpointConfigurationName, EndpointAddress remoteAddress) => Endpoint = remoteAddress;

        /// <summary>
        /// The binding is ignored and every call goes out as SOAP 1.1 over HTTP, whereas WCF builds
        /// the channel from the binding it is given.
        /// </summary>
        protected ClientBase(Binding binding, EndpointAddress remoteAddress) => Endpoint = remoteAddress;

        public EndpointAddress Endpoint { get; }

        protected TChannel Channel => _channel ??= CreateChannel();

        public IClientChannel InnerChannel => (IClientChannel)Channel;

        /// <summary>
        /// This throws unless a subclass overrides it, whereas WCF's ClientBase creates the channel
        /// itself through a channel factory.
        /// </summary>
        protected virtual TChannel CreateChannel() => throw new NotSupportedException();

        /// <summary>The endpoint of ServiceReferences.ClientConfig for this contract (and name, when given).</summary>
        private static EndpointAddress ReadEndpoint(string name)
        {
            string setting = Environment.GetEnvironmentVariable("SERVEIWEB_URL");
            if (!string.IsNullOrEmpty(setting)) return new EndpointAddress(setting);
            string contract = typeof(TChannel).GetCustomAttribute<ServiceContractAttribute>()?.ConfigurationName;
            XElement endpoint = XDocument.Load(Path.Combine(AppContext.BaseDirectory, "ServiceReferences.ClientConfig"))
                .Descendants("endpoint")
                .First(e => (string)e.Attribute("contract") == contract && (name == null || (string)e.Attribute("name") == name));
            return new EndpointAddress((string)endpoint.Attribute("address"));
        }

        protected delegate IAsyncResult BeginOperationDelegate(object[] inValues, AsyncCallback asyncCallback, object state);

        protected delegate object[] EndOperationDelegate(IAsyncResult result);

        protected class InvokeAsyncCompletedEventArgs : AsyncCompletedEventArgs
        {
            internal InvokeAsyncCompletedEventArgs(object[] results, Exception error, bool cancelled, object userState)
                : base(error, cancelled, userState) => Results = results;

            public object[] Results { get; }
        }

        protected void InvokeAsync(BeginOperationDelegate beginOperationDelegate, object[] inValues,
                                   EndOperationDelegate endOperationDelegate, SendOrPostCallback operationCompletedCallback, object userState)
        {
            object[] results = null;
            Exception error = null;
            try { results = endOperationDelegate(beginOperationDelegate(inValues, null, userState)); }
            catch (Exception ex) { error = ex; }
            operationCompletedCallback(new InvokeAsyncCompletedEventArgs(results, error, false, userState));
        }

        /// <summary>
        /// Opening and closing do nothing here and complete at once, whereas in WCF they open and
        /// close the underlying channel.
        /// </summary>
        IAsyncResult ICommunicationObject.BeginOpen(AsyncCallback callback, object state) => Done.Complete(null, callback, state);
        void ICommunicationObject.EndOpen(IAsyncResult result) { }
        IAsyncResult ICommunicationObject.BeginClose(AsyncCallback callback, object state) => Done.Complete(null, callback, state);
        void ICommunicationObject.EndClose(IAsyncResult result) { }

        /// <summary>A call that has already been answered.</summary>
        private sealed class Done : IAsyncResult
        {
            public object Answer;
            public object AsyncState { get; init; }
            public WaitHandle AsyncWaitHandle { get; } = new ManualResetEvent(true);
            public bool CompletedSynchronously => true;
            public bool IsCompleted => true;

            public static Done Complete(object answer, AsyncCallback callback, object state)
            {
                var done = new Done { Answer = answer, AsyncState = state };
                callback?.Invoke(done);
                return done;
            }
        }

        protected class ChannelBase<T> : IClientChannel where T : class
        {
            private readonly ClientBase<T> _client;

            protected ChannelBase(ClientBase<T> client) => _client = client;

            /// <summary>
            /// This always gives null, so no cookie container manager or other channel property is
            /// ever found, whereas WCF can return such properties, for instance when the binding
            /// enables an HTTP cookie container.
            /// </summary>
            public TProperty GetProperty<TProperty>() where TProperty : class => null;

            /// <summary>Posts the operation as SOAP 1.1; parameters are named as the contract's Begin method names them.</summary>
            protected IAsyncResult BeginInvoke(string methodName, object[] args, AsyncCallback callback, object state)
            {
                MethodInfo begin = typeof(T).GetMethod("Begin" + methodName);
                var body = new StringBuilder();
                using (var writer = XmlWriter.Create(body, new XmlWriterSettings { OmitXmlDeclaration = true }))
                {
                    writer.WriteStartElement("s", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/");
                    writer.WriteStartElement("s", "Body", "http://schemas.xmlsoap.org/soap/envelope/");
                    writer.WriteStartElement(methodName, Tempuri);
                    ParameterInfo[] parameters = begin.GetParameters();
                    for (int i = 0; i < args.Length; i++)
                        new DataContractSerializer(parameters[i].ParameterType, parameters[i].Name, Tempuri).WriteObject(writer, args[i]);
                    writer.WriteEndElement();
                    writer.WriteEndElement();
                    writer.WriteEndElement();
                }
                object answer;
                try
                {
                    var request = new HttpRequestMessage(HttpMethod.Post, _client.Endpoint.Uri)
                    {
                        Content = new StringContent(body.ToString(), Encoding.UTF8, "text/xml")
                    };
                    request.Headers.Add("SOAPAction", "\"" + begin.GetCustomAttribute<OperationContractAttribute>().Action + "\"");
                    using HttpResponseMessage response = Http.Send(request);
                    answer = XDocument.Load(response.Content.ReadAsStream());
                }
                catch (Exception ex)
                {
                    answer = new CommunicationException("No s'ha pogut connectar amb " + _client.Endpoint.Uri + ": " + ex.Message, ex);
                }
                return Done.Complete(answer, callback, state);
            }

            protected object EndInvoke(string methodName, object[] args, IAsyncResult result)
            {
                object answer = ((Done)result).Answer;
                if (answer is Exception ex) throw ex;
                XElement reply = ((XDocument)answer).Descendants().First(e => e.Name.LocalName == "Body").Elements().First();
                if (reply.Name.LocalName == "Fault")
                    throw new CommunicationException((string)reply.Element("faultstring"));
                XElement value = reply.Element(XName.Get(methodName + "Result", Tempuri));
                using XmlReader reader = value.CreateReader();
                Type type = typeof(T).GetMethod("End" + methodName).ReturnType;
                return new DataContractSerializer(type, methodName + "Result", Tempuri).ReadObject(reader);
            }
        }
    }
}

namespace System.ServiceModel.Channels
{
    public abstract class Binding { }

    public interface IHttpCookieContainerManager
    {
        System.Net.CookieContainer CookieContainer { get; set; }
    }
}
