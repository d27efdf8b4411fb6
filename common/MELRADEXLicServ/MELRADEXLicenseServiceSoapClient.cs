namespace NorriVik.MELRADEXLicServ {
    using System;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/", ConfigurationName="NorriVik.MELRADEXLicServ.MELRADEXLicenseServiceSoap")]
    public interface MELRADEXLicenseServiceSoap {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/ServiceVersion", ReplyAction="*")]
        int ServiceVersion();
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/ServiceVersion", ReplyAction="*")]
        System.Threading.Tasks.Task<int> ServiceVersionAsync();
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/SelectKeySizes", ReplyAction="*")]
        SelectKeySizesResponse SelectKeySizes(SelectKeySizesRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/SelectKeySizes", ReplyAction="*")]
        System.Threading.Tasks.Task<SelectKeySizesResponse> SelectKeySizesAsync(SelectKeySizesRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/ServerUTCDate", ReplyAction="*")]
        System.DateTime ServerUTCDate();
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/ServerUTCDate", ReplyAction="*")]
        System.Threading.Tasks.Task<System.DateTime> ServerUTCDateAsync();
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/MELRADEXLicenseServicePublicKey", ReplyAction="*")]
        MELRADEXLicenseServicePublicKeyResponse MELRADEXLicenseServicePublicKey(MELRADEXLicenseServicePublicKeyRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/MELRADEXLicenseServicePublicKey", ReplyAction="*")]
        System.Threading.Tasks.Task<MELRADEXLicenseServicePublicKeyResponse> MELRADEXLicenseServicePublicKeyAsync(MELRADEXLicenseServicePublicKeyRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/LicenseRequest", ReplyAction="*")]
        LicenseRequestResponse LicenseRequest(LicenseRequestRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/LicenseRequest", ReplyAction="*")]
        System.Threading.Tasks.Task<LicenseRequestResponse> LicenseRequestAsync(LicenseRequestRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/GetProductVersions", ReplyAction="*")]
        GetProductVersionsResponse GetProductVersions(GetProductVersionsRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://MELRADEXLicServ.BravaDor.com/GetProductVersions", ReplyAction="*")]
        System.Threading.Tasks.Task<GetProductVersionsResponse> GetProductVersionsAsync(GetProductVersionsRequest request);
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    public class MELRADEXLicenseServiceSoapClient : System.ServiceModel.ClientBase<MELRADEXLicenseServiceSoap>, MELRADEXLicenseServiceSoap {

        public enum EndpointConfiguration
        {

            MELRADEXLicenseServiceSoap,

            MELRADEXLicenseServiceSoap12,
        }

        public MELRADEXLicenseServiceSoapClient(EndpointConfiguration endpointConfiguration) : 
                base(MELRADEXLicenseServiceSoapClient.GetBindingForEndpoint(endpointConfiguration), MELRADEXLicenseServiceSoapClient.GetEndpointAddress(endpointConfiguration)) {
            this.Endpoint.Name = endpointConfiguration.ToString();
        }
        
        public MELRADEXLicenseServiceSoapClient(EndpointConfiguration endpointConfiguration, string remoteAddress) : 
                base(MELRADEXLicenseServiceSoapClient.GetBindingForEndpoint(endpointConfiguration), new System.ServiceModel.EndpointAddress(remoteAddress)) {
            this.Endpoint.Name = endpointConfiguration.ToString();
        }
        
        public MELRADEXLicenseServiceSoapClient(EndpointConfiguration endpointConfiguration, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(MELRADEXLicenseServiceSoapClient.GetBindingForEndpoint(endpointConfiguration), remoteAddress) {
            this.Endpoint.Name = endpointConfiguration.ToString();
        }
        
        public MELRADEXLicenseServiceSoapClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }
        
        public int ServiceVersion() {
            return base.Channel.ServiceVersion();
        }
        
        public System.Threading.Tasks.Task<int> ServiceVersionAsync() {
            return base.Channel.ServiceVersionAsync();
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SelectKeySizesResponse MELRADEXLicenseServiceSoap.SelectKeySizes(SelectKeySizesRequest request) {
            return base.Channel.SelectKeySizes(request);
        }
        
        public bool SelectKeySizes(int AsymKeySizeMin, int AsymKeySizeStep, ref int AsymKeySize, Provider SymmetricProvider, int SymmetricKeySizeMin, int SymmetricKeySizeStep, ref int SymmetricKeySize) {
            SelectKeySizesRequest inValue = new SelectKeySizesRequest();
            inValue.AsymKeySizeMin = AsymKeySizeMin;
            inValue.AsymKeySizeStep = AsymKeySizeStep;
            inValue.AsymKeySize = AsymKeySize;
            inValue.SymmetricProvider = SymmetricProvider;
            inValue.SymmetricKeySizeMin = SymmetricKeySizeMin;
            inValue.SymmetricKeySizeStep = SymmetricKeySizeStep;
            inValue.SymmetricKeySize = SymmetricKeySize;
            SelectKeySizesResponse retVal = ((MELRADEXLicenseServiceSoap)(this)).SelectKeySizes(inValue);
            AsymKeySize = retVal.AsymKeySize;
            SymmetricKeySize = retVal.SymmetricKeySize;
            return retVal.SelectKeySizesResult;
        }
        
        public System.Threading.Tasks.Task<SelectKeySizesResponse> SelectKeySizesAsync(SelectKeySizesRequest request) {
            return base.Channel.SelectKeySizesAsync(request);
        }
        
        public System.DateTime ServerUTCDate() {
            return base.Channel.ServerUTCDate();
        }
        
        public System.Threading.Tasks.Task<System.DateTime> ServerUTCDateAsync() {
            return base.Channel.ServerUTCDateAsync();
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        MELRADEXLicenseServicePublicKeyResponse MELRADEXLicenseServiceSoap.MELRADEXLicenseServicePublicKey(MELRADEXLicenseServicePublicKeyRequest request) {
            return base.Channel.MELRADEXLicenseServicePublicKey(request);
        }
        
        public string MELRADEXLicenseServicePublicKey() {
            MELRADEXLicenseServicePublicKeyRequest inValue = new MELRADEXLicenseServicePublicKeyRequest();
            inValue.Body = new MELRADEXLicenseServicePublicKeyRequestBody();
            MELRADEXLicenseServicePublicKeyResponse retVal = ((MELRADEXLicenseServiceSoap)(this)).MELRADEXLicenseServicePublicKey(inValue);
            return retVal.Body.MELRADEXLicenseServicePublicKeyResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<MELRADEXLicenseServicePublicKeyResponse> MELRADEXLicenseServiceSoap.MELRADEXLicenseServicePublicKeyAsync(MELRADEXLicenseServicePublicKeyRequest request) {
            return base.Channel.MELRADEXLicenseServicePublicKeyAsync(request);
        }
        
        public System.Threading.Tasks.Task<MELRADEXLicenseServicePublicKeyResponse> MELRADEXLicenseServicePublicKeyAsync() {
            MELRADEXLicenseServicePublicKeyRequest inValue = new MELRADEXLicenseServicePublicKeyRequest();
            inValue.Body = new MELRADEXLicenseServicePublicKeyRequestBody();
            return ((MELRADEXLicenseServiceSoap)(this)).MELRADEXLicenseServicePublicKeyAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        LicenseRequestResponse MELRADEXLicenseServiceSoap.LicenseRequest(LicenseRequestRequest request) {
            return base.Channel.LicenseRequest(request);
        }
        
        public byte[] LicenseRequest(MELRADEXEncryptedMessage EncryptedRequest) {
            LicenseRequestRequest inValue = new LicenseRequestRequest();
            inValue.Body = new LicenseRequestRequestBody();
            inValue.Body.EncryptedRequest = EncryptedRequest;
            LicenseRequestResponse retVal = ((MELRADEXLicenseServiceSoap)(this)).LicenseRequest(inValue);
            return retVal.Body.LicenseRequestResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<LicenseRequestResponse> MELRADEXLicenseServiceSoap.LicenseRequestAsync(LicenseRequestRequest request) {
            return base.Channel.LicenseRequestAsync(request);
        }
        
        public System.Threading.Tasks.Task<LicenseRequestResponse> LicenseRequestAsync(MELRADEXEncryptedMessage EncryptedRequest) {
            LicenseRequestRequest inValue = new LicenseRequestRequest();
            inValue.Body = new LicenseRequestRequestBody();
            inValue.Body.EncryptedRequest = EncryptedRequest;
            return ((MELRADEXLicenseServiceSoap)(this)).LicenseRequestAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        GetProductVersionsResponse MELRADEXLicenseServiceSoap.GetProductVersions(GetProductVersionsRequest request) {
            return base.Channel.GetProductVersions(request);
        }
        
        public System.Collections.Generic.List<ProductVersionInfo> GetProductVersions(int ProductIntId) {
            GetProductVersionsRequest inValue = new GetProductVersionsRequest();
            inValue.Body = new GetProductVersionsRequestBody();
            inValue.Body.ProductIntId = ProductIntId;
            GetProductVersionsResponse retVal = ((MELRADEXLicenseServiceSoap)(this)).GetProductVersions(inValue);
            return retVal.Body.GetProductVersionsResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<GetProductVersionsResponse> MELRADEXLicenseServiceSoap.GetProductVersionsAsync(GetProductVersionsRequest request) {
            return base.Channel.GetProductVersionsAsync(request);
        }
        
        public System.Threading.Tasks.Task<GetProductVersionsResponse> GetProductVersionsAsync(int ProductIntId) {
            GetProductVersionsRequest inValue = new GetProductVersionsRequest();
            inValue.Body = new GetProductVersionsRequestBody();
            inValue.Body.ProductIntId = ProductIntId;
            return ((MELRADEXLicenseServiceSoap)(this)).GetProductVersionsAsync(inValue);
        }
        
        public virtual System.Threading.Tasks.Task OpenAsync() {
            return System.Threading.Tasks.Task.Factory.FromAsync(((System.ServiceModel.ICommunicationObject)(this)).BeginOpen(null, null), new System.Action<System.IAsyncResult>(((System.ServiceModel.ICommunicationObject)(this)).EndOpen));
        }
        
        public virtual System.Threading.Tasks.Task CloseAsync() {
            return System.Threading.Tasks.Task.Factory.FromAsync(((System.ServiceModel.ICommunicationObject)(this)).BeginClose(null, null), new System.Action<System.IAsyncResult>(((System.ServiceModel.ICommunicationObject)(this)).EndClose));
        }
        
        private static System.ServiceModel.Channels.Binding GetBindingForEndpoint(EndpointConfiguration endpointConfiguration) {
            if ((endpointConfiguration == EndpointConfiguration.MELRADEXLicenseServiceSoap)) {
                System.ServiceModel.BasicHttpBinding result = new System.ServiceModel.BasicHttpBinding();
                result.MaxBufferSize = int.MaxValue;
                result.ReaderQuotas = System.Xml.XmlDictionaryReaderQuotas.Max;
                result.MaxReceivedMessageSize = 2147483647;
                result.AllowCookies = true;
                result.Security.Mode = System.ServiceModel.BasicHttpSecurityMode.Transport;
                return result;
            }
            if ((endpointConfiguration == EndpointConfiguration.MELRADEXLicenseServiceSoap12)) {
                System.ServiceModel.Channels.CustomBinding result = new System.ServiceModel.Channels.CustomBinding();
                System.ServiceModel.Channels.TextMessageEncodingBindingElement textBindingElement = new System.ServiceModel.Channels.TextMessageEncodingBindingElement();
                textBindingElement.MessageVersion = System.ServiceModel.Channels.MessageVersion.CreateVersion(System.ServiceModel.EnvelopeVersion.Soap12, System.ServiceModel.Channels.AddressingVersion.None);
                result.Elements.Add(textBindingElement);
                System.ServiceModel.Channels.HttpsTransportBindingElement httpsBindingElement = new System.ServiceModel.Channels.HttpsTransportBindingElement();
                httpsBindingElement.AllowCookies = true;
                httpsBindingElement.MaxBufferSize = int.MaxValue;
                httpsBindingElement.MaxReceivedMessageSize = 2147483647;
                result.Elements.Add(httpsBindingElement);
                return result;
            }
            throw new System.InvalidOperationException(string.Format("Could not find endpoint with name \'{0}\'.", endpointConfiguration));
        }
        
        private static System.ServiceModel.EndpointAddress GetEndpointAddress(EndpointConfiguration endpointConfiguration) {
            if ((endpointConfiguration == EndpointConfiguration.MELRADEXLicenseServiceSoap)) {
                return new System.ServiceModel.EndpointAddress("https://spilicserv.bravador.com/MELRADEXLicenseService.asmx");
            }
            if ((endpointConfiguration == EndpointConfiguration.MELRADEXLicenseServiceSoap12)) {
                return new System.ServiceModel.EndpointAddress("https://spilicserv.bravador.com/MELRADEXLicenseService.asmx");
            }
            throw new System.InvalidOperationException(string.Format("Could not find endpoint with name \'{0}\'.", endpointConfiguration));
        }
    }
}
