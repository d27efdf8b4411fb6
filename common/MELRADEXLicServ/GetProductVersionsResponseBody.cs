namespace NorriVik.MELRADEXLicServ {
    using System.Runtime.Serialization;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/")]
    public class GetProductVersionsResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public System.Collections.Generic.List<ProductVersionInfo> GetProductVersionsResult;
        
        public GetProductVersionsResponseBody() {
        }
        
        public GetProductVersionsResponseBody(System.Collections.Generic.List<ProductVersionInfo> GetProductVersionsResult) {
            this.GetProductVersionsResult = GetProductVersionsResult;
        }
    }
}
