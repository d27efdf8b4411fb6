namespace NorriVik.MELRADEXLicServ {
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ServiceModel.MessageContractAttribute(WrapperName="SelectKeySizesResponse", WrapperNamespace="http://MELRADEXLicServ.BravaDor.com/", IsWrapped=true)]
    public class SelectKeySizesResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=0)]
        public bool SelectKeySizesResult;
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=1)]
        public int AsymKeySize;
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://MELRADEXLicServ.BravaDor.com/", Order=2)]
        public int SymmetricKeySize;
        
        public SelectKeySizesResponse() {
        }
        
        public SelectKeySizesResponse(bool SelectKeySizesResult, int AsymKeySize, int SymmetricKeySize) {
            this.SelectKeySizesResult = SelectKeySizesResult;
            this.AsymKeySize = AsymKeySize;
            this.SymmetricKeySize = SymmetricKeySize;
        }
    }
}
