namespace GestioIncidentalPhone.incidenciesServei {
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public class OServiceClient : System.ServiceModel.ClientBase<IOService>, IOService {
        private System.ServiceModel.ClientBase<IOService>.BeginOperationDelegate onBeginGetTecnicDelegate;

        private System.ServiceModel.ClientBase<IOService>.EndOperationDelegate onEndGetTecnicDelegate;

        private System.Threading.SendOrPostCallback onGetTecnicCompletedDelegate;

        private System.ServiceModel.ClientBase<IOService>.BeginOperationDelegate onBeginActEstatIncDelegate;

        private System.ServiceModel.ClientBase<IOService>.EndOperationDelegate onEndActEstatIncDelegate;

        private System.Threading.SendOrPostCallback onActEstatIncCompletedDelegate;

        private System.ServiceModel.ClientBase<IOService>.BeginOperationDelegate onBeginGetIncPendDelegate;

        private System.ServiceModel.ClientBase<IOService>.EndOperationDelegate onEndGetIncPendDelegate;

        private System.Threading.SendOrPostCallback onGetIncPendCompletedDelegate;

        private System.ServiceModel.ClientBase<IOService>.BeginOperationDelegate onBeginExisteixConnexioServWebDelegate;

        private System.ServiceModel.ClientBase<IOService>.EndOperationDelegate onEndExisteixConnexioServWebDelegate;

        private System.Threading.SendOrPostCallback onExisteixConnexioServWebCompletedDelegate;

        private System.ServiceModel.ClientBase<IOService>.BeginOperationDelegate onBeginOpenDelegate;

        private System.ServiceModel.ClientBase<IOService>.EndOperationDelegate onEndOpenDelegate;

        private System.Threading.SendOrPostCallback onOpenCompletedDelegate;

        private System.ServiceModel.ClientBase<IOService>.BeginOperationDelegate onBeginCloseDelegate;

        private System.ServiceModel.ClientBase<IOService>.EndOperationDelegate onEndCloseDelegate;

        private System.Threading.SendOrPostCallback onCloseCompletedDelegate;

        public OServiceClient() {
        }

        public OServiceClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }

        public OServiceClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }

        public OServiceClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }

        public OServiceClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }

        public System.Net.CookieContainer CookieContainer {
            get {
                System.ServiceModel.Channels.IHttpCookieContainerManager httpCookieContainerManager = this.InnerChannel.GetProperty<System.ServiceModel.Channels.IHttpCookieContainerManager>();
                if ((httpCookieContainerManager != null)) {
                    return httpCookieContainerManager.CookieContainer;
                }
                else {
                    return null;
                }
            }
            set {
                System.ServiceModel.Channels.IHttpCookieContainerManager httpCookieContainerManager = this.InnerChannel.GetProperty<System.ServiceModel.Channels.IHttpCookieContainerManager>();
                if ((httpCookieContainerManager != null)) {
                    httpCookieContainerManager.CookieContainer = value;
                }
                else {
                    throw new System.InvalidOperationException("Unable to set the CookieContainer. Please make sure the binding contains an" +
                            " HttpCookieContainerBindingElement.");
                }
            }
        }

        public event System.EventHandler<GetTecnicCompletedEventArgs> GetTecnicCompleted;

        public event System.EventHandler<ActEstatIncCompletedEventArgs> ActEstatIncCompleted;

        public event System.EventHandler<GetIncPendCompletedEventArgs> GetIncPendCompleted;

        public event System.EventHandler<ExisteixConnexioServWebCompletedEventArgs> ExisteixConnexioServWebCompleted;

        public event System.EventHandler<System.ComponentModel.AsyncCompletedEventArgs> OpenCompleted;

        public event System.EventHandler<System.ComponentModel.AsyncCompletedEventArgs> CloseCompleted;

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.IAsyncResult IOService.BeginGetTecnic(string usuari, string clau, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetTecnic(usuari, clau, callback, asyncState);
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        Usuari IOService.EndGetTecnic(System.IAsyncResult result) {
            return base.Channel.EndGetTecnic(result);
        }

        private System.IAsyncResult OnBeginGetTecnic(object[] inValues, System.AsyncCallback callback, object asyncState) {
            string usuari = ((string)(inValues[0]));
            string clau = ((string)(inValues[1]));
            return ((IOService)(this)).BeginGetTecnic(usuari, clau, callback, asyncState);
        }

        private object[] OnEndGetTecnic(System.IAsyncResult result) {
            Usuari retVal = ((IOService)(this)).EndGetTecnic(result);
            return new object[] {
                    retVal};
        }

        private void OnGetTecnicCompleted(object state) {
            if ((this.GetTecnicCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.GetTecnicCompleted(this, new GetTecnicCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void GetTecnicAsync(string usuari, string clau) {
            this.GetTecnicAsync(usuari, clau, null);
        }

        public void GetTecnicAsync(string usuari, string clau, object userState) {
            if ((this.onBeginGetTecnicDelegate == null)) {
                this.onBeginGetTecnicDelegate = new BeginOperationDelegate(this.OnBeginGetTecnic);
            }
            if ((this.onEndGetTecnicDelegate == null)) {
                this.onEndGetTecnicDelegate = new EndOperationDelegate(this.OnEndGetTecnic);
            }
            if ((this.onGetTecnicCompletedDelegate == null)) {
                this.onGetTecnicCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetTecnicCompleted);
            }
            base.InvokeAsync(this.onBeginGetTecnicDelegate, new object[] {
                        usuari,
                        clau}, this.onEndGetTecnicDelegate, this.onGetTecnicCompletedDelegate, userState);
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.IAsyncResult IOService.BeginActEstatInc(int codInc, string estat, string motiuCancel, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginActEstatInc(codInc, estat, motiuCancel, callback, asyncState);
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        bool IOService.EndActEstatInc(System.IAsyncResult result) {
            return base.Channel.EndActEstatInc(result);
        }

        private System.IAsyncResult OnBeginActEstatInc(object[] inValues, System.AsyncCallback callback, object asyncState) {
            int codInc = ((int)(inValues[0]));
            string estat = ((string)(inValues[1]));
            string motiuCancel = ((string)(inValues[2]));
            return ((IOService)(this)).BeginActEstatInc(codInc, estat, motiuCancel, callback, asyncState);
        }

        private object[] OnEndActEstatInc(System.IAsyncResult result) {
            bool retVal = ((IOService)(this)).EndActEstatInc(result);
            return new object[] {
                    retVal};
        }

        private void OnActEstatIncCompleted(object state) {
            if ((this.ActEstatIncCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.ActEstatIncCompleted(this, new ActEstatIncCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void ActEstatIncAsync(int codInc, string estat, string motiuCancel) {
            this.ActEstatIncAsync(codInc, estat, motiuCancel, null);
        }

        public void ActEstatIncAsync(int codInc, string estat, string motiuCancel, object userState) {
            if ((this.onBeginActEstatIncDelegate == null)) {
                this.onBeginActEstatIncDelegate = new BeginOperationDelegate(this.OnBeginActEstatInc);
            }
            if ((this.onEndActEstatIncDelegate == null)) {
                this.onEndActEstatIncDelegate = new EndOperationDelegate(this.OnEndActEstatInc);
            }
            if ((this.onActEstatIncCompletedDelegate == null)) {
                this.onActEstatIncCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnActEstatIncCompleted);
            }
            base.InvokeAsync(this.onBeginActEstatIncDelegate, new object[] {
                        codInc,
                        estat,
                        motiuCancel}, this.onEndActEstatIncDelegate, this.onActEstatIncCompletedDelegate, userState);
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.IAsyncResult IOService.BeginGetIncPend(int idTecnic, System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginGetIncPend(idTecnic, callback, asyncState);
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Collections.ObjectModel.ObservableCollection<Incidencia> IOService.EndGetIncPend(System.IAsyncResult result) {
            return base.Channel.EndGetIncPend(result);
        }

        private System.IAsyncResult OnBeginGetIncPend(object[] inValues, System.AsyncCallback callback, object asyncState) {
            int idTecnic = ((int)(inValues[0]));
            return ((IOService)(this)).BeginGetIncPend(idTecnic, callback, asyncState);
        }

        private object[] OnEndGetIncPend(System.IAsyncResult result) {
            System.Collections.ObjectModel.ObservableCollection<Incidencia> retVal = ((IOService)(this)).EndGetIncPend(result);
            return new object[] {
                    retVal};
        }

        private void OnGetIncPendCompleted(object state) {
            if ((this.GetIncPendCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.GetIncPendCompleted(this, new GetIncPendCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void GetIncPendAsync(int idTecnic) {
            this.GetIncPendAsync(idTecnic, null);
        }

        public void GetIncPendAsync(int idTecnic, object userState) {
            if ((this.onBeginGetIncPendDelegate == null)) {
                this.onBeginGetIncPendDelegate = new BeginOperationDelegate(this.OnBeginGetIncPend);
            }
            if ((this.onEndGetIncPendDelegate == null)) {
                this.onEndGetIncPendDelegate = new EndOperationDelegate(this.OnEndGetIncPend);
            }
            if ((this.onGetIncPendCompletedDelegate == null)) {
                this.onGetIncPendCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnGetIncPendCompleted);
            }
            base.InvokeAsync(this.onBeginGetIncPendDelegate, new object[] {
                        idTecnic}, this.onEndGetIncPendDelegate, this.onGetIncPendCompletedDelegate, userState);
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.IAsyncResult IOService.BeginExisteixConnexioServWeb(System.AsyncCallback callback, object asyncState) {
            return base.Channel.BeginExisteixConnexioServWeb(callback, asyncState);
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        bool IOService.EndExisteixConnexioServWeb(System.IAsyncResult result) {
            return base.Channel.EndExisteixConnexioServWeb(result);
        }

        private System.IAsyncResult OnBeginExisteixConnexioServWeb(object[] inValues, System.AsyncCallback callback, object asyncState) {
            return ((IOService)(this)).BeginExisteixConnexioServWeb(callback, asyncState);
        }

        private object[] OnEndExisteixConnexioServWeb(System.IAsyncResult result) {
            bool retVal = ((IOService)(this)).EndExisteixConnexioServWeb(result);
            return new object[] {
                    retVal};
        }

        private void OnExisteixConnexioServWebCompleted(object state) {
            if ((this.ExisteixConnexioServWebCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.ExisteixConnexioServWebCompleted(this, new ExisteixConnexioServWebCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void ExisteixConnexioServWebAsync() {
            this.ExisteixConnexioServWebAsync(null);
        }

        public void ExisteixConnexioServWebAsync(object userState) {
            if ((this.onBeginExisteixConnexioServWebDelegate == null)) {
                this.onBeginExisteixConnexioServWebDelegate = new BeginOperationDelegate(this.OnBeginExisteixConnexioServWeb);
            }
            if ((this.onEndExisteixConnexioServWebDelegate == null)) {
                this.onEndExisteixConnexioServWebDelegate = new EndOperationDelegate(this.OnEndExisteixConnexioServWeb);
            }
            if ((this.onExisteixConnexioServWebCompletedDelegate == null)) {
                this.onExisteixConnexioServWebCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnExisteixConnexioServWebCompleted);
            }
            base.InvokeAsync(this.onBeginExisteixConnexioServWebDelegate, null, this.onEndExisteixConnexioServWebDelegate, this.onExisteixConnexioServWebCompletedDelegate, userState);
        }

        private System.IAsyncResult OnBeginOpen(object[] inValues, System.AsyncCallback callback, object asyncState) {
            return ((System.ServiceModel.ICommunicationObject)(this)).BeginOpen(callback, asyncState);
        }

        private object[] OnEndOpen(System.IAsyncResult result) {
            ((System.ServiceModel.ICommunicationObject)(this)).EndOpen(result);
            return null;
        }

        private void OnOpenCompleted(object state) {
            if ((this.OpenCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.OpenCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(e.Error, e.Cancelled, e.UserState));
            }
        }

        public void OpenAsync() {
            this.OpenAsync(null);
        }

        public void OpenAsync(object userState) {
            if ((this.onBeginOpenDelegate == null)) {
                this.onBeginOpenDelegate = new BeginOperationDelegate(this.OnBeginOpen);
            }
            if ((this.onEndOpenDelegate == null)) {
                this.onEndOpenDelegate = new EndOperationDelegate(this.OnEndOpen);
            }
            if ((this.onOpenCompletedDelegate == null)) {
                this.onOpenCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnOpenCompleted);
            }
            base.InvokeAsync(this.onBeginOpenDelegate, null, this.onEndOpenDelegate, this.onOpenCompletedDelegate, userState);
        }

        private System.IAsyncResult OnBeginClose(object[] inValues, System.AsyncCallback callback, object asyncState) {
            return ((System.ServiceModel.ICommunicationObject)(this)).BeginClose(callback, asyncState);
        }

        private object[] OnEndClose(System.IAsyncResult result) {
            ((System.ServiceModel.ICommunicationObject)(this)).EndClose(result);
            return null;
        }

        private void OnCloseCompleted(object state) {
            if ((this.CloseCompleted != null)) {
                InvokeAsyncCompletedEventArgs e = ((InvokeAsyncCompletedEventArgs)(state));
                this.CloseCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(e.Error, e.Cancelled, e.UserState));
            }
        }

        public void CloseAsync() {
            this.CloseAsync(null);
        }

        public void CloseAsync(object userState) {
            if ((this.onBeginCloseDelegate == null)) {
                this.onBeginCloseDelegate = new BeginOperationDelegate(this.OnBeginClose);
            }
            if ((this.onEndCloseDelegate == null)) {
                this.onEndCloseDelegate = new EndOperationDelegate(this.OnEndClose);
            }
            if ((this.onCloseCompletedDelegate == null)) {
                this.onCloseCompletedDelegate = new System.Threading.SendOrPostCallback(this.OnCloseCompleted);
            }
            base.InvokeAsync(this.onBeginCloseDelegate, null, this.onEndCloseDelegate, this.onCloseCompletedDelegate, userState);
        }

        protected override IOService CreateChannel() {
            return new OServiceClientChannel(this);
        }

        private class OServiceClientChannel : ChannelBase<IOService>, IOService {
            public OServiceClientChannel(System.ServiceModel.ClientBase<IOService> client) : 
                    base(client) {
            }

            public System.IAsyncResult BeginGetTecnic(string usuari, string clau, System.AsyncCallback callback, object asyncState) {
                object[] _args = new object[2];
                _args[0] = usuari;
                _args[1] = clau;
                System.IAsyncResult _result = base.BeginInvoke("GetTecnic", _args, callback, asyncState);
                return _result;
            }

            public Usuari EndGetTecnic(System.IAsyncResult result) {
                object[] _args = new object[0];
                Usuari _result = ((Usuari)(base.EndInvoke("GetTecnic", _args, result)));
                return _result;
            }

            public System.IAsyncResult BeginActEstatInc(int codInc, string estat, string motiuCancel, System.AsyncCallback callback, object asyncState) {
                object[] _args = new object[3];
                _args[0] = codInc;
                _args[1] = estat;
                _args[2] = motiuCancel;
                System.IAsyncResult _result = base.BeginInvoke("ActEstatInc", _args, callback, asyncState);
                return _result;
            }

            public bool EndActEstatInc(System.IAsyncResult result) {
                object[] _args = new object[0];
                bool _result = ((bool)(base.EndInvoke("ActEstatInc", _args, result)));
                return _result;
            }

            public System.IAsyncResult BeginGetIncPend(int idTecnic, System.AsyncCallback callback, object asyncState) {
                object[] _args = new object[1];
                _args[0] = idTecnic;
                System.IAsyncResult _result = base.BeginInvoke("GetIncPend", _args, callback, asyncState);
                return _result;
            }

            public System.Collections.ObjectModel.ObservableCollection<Incidencia> EndGetIncPend(System.IAsyncResult result) {
                object[] _args = new object[0];
                System.Collections.ObjectModel.ObservableCollection<Incidencia> _result = ((System.Collections.ObjectModel.ObservableCollection<Incidencia>)(base.EndInvoke("GetIncPend", _args, result)));
                return _result;
            }

            public System.IAsyncResult BeginExisteixConnexioServWeb(System.AsyncCallback callback, object asyncState) {
                object[] _args = new object[0];
                System.IAsyncResult _result = base.BeginInvoke("ExisteixConnexioServWeb", _args, callback, asyncState);
                return _result;
            }

            public bool EndExisteixConnexioServWeb(System.IAsyncResult result) {
                object[] _args = new object[0];
                bool _result = ((bool)(base.EndInvoke("ExisteixConnexioServWeb", _args, result)));
                return _result;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(ConfigurationName="incidenciesServei.IOService")]
    public interface IOService {

        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IOService/GetTecnic", ReplyAction="http://tempuri.org/IOService/GetTecnicResponse")]
        System.IAsyncResult BeginGetTecnic(string usuari, string clau, System.AsyncCallback callback, object asyncState);

        Usuari EndGetTecnic(System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IOService/ActEstatInc", ReplyAction="http://tempuri.org/IOService/ActEstatIncResponse")]
        System.IAsyncResult BeginActEstatInc(int codInc, string estat, string motiuCancel, System.AsyncCallback callback, object asyncState);

        bool EndActEstatInc(System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IOService/GetIncPend", ReplyAction="http://tempuri.org/IOService/GetIncPendResponse")]
        System.IAsyncResult BeginGetIncPend(int idTecnic, System.AsyncCallback callback, object asyncState);

        System.Collections.ObjectModel.ObservableCollection<Incidencia> EndGetIncPend(System.IAsyncResult result);

        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/IOService/ExisteixConnexioServWeb", ReplyAction="http://tempuri.org/IOService/ExisteixConnexioServWebResponse")]
        System.IAsyncResult BeginExisteixConnexioServWeb(System.AsyncCallback callback, object asyncState);

        bool EndExisteixConnexioServWeb(System.IAsyncResult result);
    }
}
