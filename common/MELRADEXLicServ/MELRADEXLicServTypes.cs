namespace NorriVik.MELRADEXLicServ {
    using System.Runtime.Serialization;


    /// <summary>
    /// The symmetric algorithms of an encrypted message. The values agree with MELRADEXCrypto.Symmetric.Provider.
    /// </summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="Provider", Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public enum Provider : int {

        [System.Runtime.Serialization.EnumMemberAttribute()]
        Aes = 1,
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="MELRADEXEncryptedMessage", Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public class MELRADEXEncryptedMessage {

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=0)]
        public Provider EncryptType;

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public byte[] SymmetricKey;

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public byte[] SymmetricIV;

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public byte[] Data;
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="ProductVersionInfo", Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public class ProductVersionInfo {

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=0)]
        public int ProductIntId;

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=1)]
        public short MajorVersion;

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=2)]
        public short MinorVersion;

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=3)]
        public short CurrentVersion;

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=4)]
        public short CurrentRelease;

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public string CurrentVersionString;

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=6)]
        public string UpdateURL;

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=7)]
        public System.DateTime SupportEndDate;

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=8)]
        public string Message;

        [System.Runtime.Serialization.DataMemberAttribute(IsRequired=true, Order=9)]
        public int Flags;
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class MELRADEXLicenseServicePublicKeyRequest {

        [System.ServiceModel.MessageBodyMemberAttribute(Name="MELRADEXLicenseServicePublicKey", Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=0)]
        public MELRADEXLicenseServicePublicKeyRequestBody Body;

        public MELRADEXLicenseServicePublicKeyRequest() {
        }

        public MELRADEXLicenseServicePublicKeyRequest(MELRADEXLicenseServicePublicKeyRequestBody Body) {
            this.Body = Body;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute()]
    public class MELRADEXLicenseServicePublicKeyRequestBody {

        public MELRADEXLicenseServicePublicKeyRequestBody() {
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class MELRADEXLicenseServicePublicKeyResponse {

        [System.ServiceModel.MessageBodyMemberAttribute(Name="MELRADEXLicenseServicePublicKeyResponse", Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=0)]
        public MELRADEXLicenseServicePublicKeyResponseBody Body;

        public MELRADEXLicenseServicePublicKeyResponse() {
        }

        public MELRADEXLicenseServicePublicKeyResponse(MELRADEXLicenseServicePublicKeyResponseBody Body) {
            this.Body = Body;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public class MELRADEXLicenseServicePublicKeyResponseBody {

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string MELRADEXLicenseServicePublicKeyResult;

        public MELRADEXLicenseServicePublicKeyResponseBody() {
        }

        public MELRADEXLicenseServicePublicKeyResponseBody(string MELRADEXLicenseServicePublicKeyResult) {
            this.MELRADEXLicenseServicePublicKeyResult = MELRADEXLicenseServicePublicKeyResult;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class LicenseRequestRequest {

        [System.ServiceModel.MessageBodyMemberAttribute(Name="LicenseRequest", Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=0)]
        public LicenseRequestRequestBody Body;

        public LicenseRequestRequest() {
        }

        public LicenseRequestRequest(LicenseRequestRequestBody Body) {
            this.Body = Body;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public class LicenseRequestRequestBody {

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public MELRADEXEncryptedMessage EncryptedRequest;

        public LicenseRequestRequestBody() {
        }

        public LicenseRequestRequestBody(MELRADEXEncryptedMessage EncryptedRequest) {
            this.EncryptedRequest = EncryptedRequest;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class LicenseRequestResponse {

        [System.ServiceModel.MessageBodyMemberAttribute(Name="LicenseRequestResponse", Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=0)]
        public LicenseRequestResponseBody Body;

        public LicenseRequestResponse() {
        }

        public LicenseRequestResponse(LicenseRequestResponseBody Body) {
            this.Body = Body;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public class LicenseRequestResponseBody {

        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public byte[] LicenseRequestResult;

        public LicenseRequestResponseBody() {
        }

        public LicenseRequestResponseBody(byte[] LicenseRequestResult) {
            this.LicenseRequestResult = LicenseRequestResult;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetProductVersionsRequest {

        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetProductVersions", Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=0)]
        public GetProductVersionsRequestBody Body;

        public GetProductVersionsRequest() {
        }

        public GetProductVersionsRequest(GetProductVersionsRequestBody Body) {
            this.Body = Body;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public class GetProductVersionsRequestBody {

        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int ProductIntId;

        public GetProductVersionsRequestBody() {
        }

        public GetProductVersionsRequestBody(int ProductIntId) {
            this.ProductIntId = ProductIntId;
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetProductVersionsResponse {

        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetProductVersionsResponse", Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=0)]
        public GetProductVersionsResponseBody Body;

        public GetProductVersionsResponse() {
        }

        public GetProductVersionsResponse(GetProductVersionsResponseBody Body) {
            this.Body = Body;
        }
    }
}
