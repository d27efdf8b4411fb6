namespace NorriVik.MELRADEXLicServ {

    [System.Diagnostics.DebuggerStepThrough]
    [System.CodeDom.Compiler.GeneratedCode("Microsoft.Tools.ServiceModel.Svcutil", "2.1.0")]
    [System.ServiceModel.MessageContract(WrapperName = "SelectKeySizes", WrapperNamespace = "http://MELRADEXLicServ.BravaDor.com/", IsWrapped = true)]
    public class SelectKeySizesRequest {

        [System.ServiceModel.MessageBodyMember(Namespace = "http://MELRADEXLicServ.BravaDor.com/", Order = 0)]
        public int AsymKeySizeMin;

        [System.ServiceModel.MessageBodyMember(Namespace = "http://MELRADEXLicServ.BravaDor.com/", Order = 1)]
        public int AsymKeySizeStep;

        [System.ServiceModel.MessageBodyMember(Namespace = "http://MELRADEXLicServ.BravaDor.com/", Order = 2)]
        public int AsymKeySize;

        [System.ServiceModel.MessageBodyMember(Namespace = "http://MELRADEXLicServ.BravaDor.com/", Order = 3)]
        public Provider SymmetricProvider;

        [System.ServiceModel.MessageBodyMember(Namespace = "http://MELRADEXLicServ.BravaDor.com/", Order = 4)]
        public int SymmetricKeySizeMin;

        [System.ServiceModel.MessageBodyMember(Namespace = "http://MELRADEXLicServ.BravaDor.com/", Order = 5)]
        public int SymmetricKeySizeStep;

        [System.ServiceModel.MessageBodyMember(Namespace = "http://MELRADEXLicServ.BravaDor.com/", Order = 6)]
        public int SymmetricKeySize;

        public SelectKeySizesRequest() {
        }

        public SelectKeySizesRequest(int AsymKeySizeMin, int AsymKeySizeStep, int AsymKeySize, Provider SymmetricProvider, int SymmetricKeySizeMin, int SymmetricKeySizeStep, int SymmetricKeySize) {
            this.AsymKeySizeMin = AsymKeySizeMin;
            this.AsymKeySizeStep = AsymKeySizeStep;
            this.AsymKeySize = AsymKeySize;
            this.SymmetricProvider = SymmetricProvider;
            this.SymmetricKeySizeMin = SymmetricKeySizeMin;
            this.SymmetricKeySizeStep = SymmetricKeySizeStep;
            this.SymmetricKeySize = SymmetricKeySize;
        }
    }
}
