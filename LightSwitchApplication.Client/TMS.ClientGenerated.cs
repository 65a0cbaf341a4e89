namespace LightSwitchApplication.Implementation {
    
    
    [System.ComponentModel.Composition.ExportAttribute(typeof(Microsoft.LightSwitch.Internal.IDataServiceFactory))]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [System.ComponentModel.Composition.PartCreationPolicyAttribute(System.ComponentModel.Composition.CreationPolicy.Shared)]
    [System.Diagnostics.DebuggerNonUserCode()]
    public class DataServiceFactory : Microsoft.LightSwitch.ClientGenerated.Implementation.DataServiceFactory {
        
        [System.Diagnostics.DebuggerNonUserCode()]
        public DataServiceFactory() {
        }
        
        protected override Microsoft.LightSwitch.IDataService CreateDataService(System.Type dataServiceType) {
            if (dataServiceType.Equals(typeof(LightSwitchApplication.ApplicationData))) return new LightSwitchApplication.ApplicationData();
            else return base.CreateDataService(dataServiceType);
        }
        
        protected override Microsoft.LightSwitch.Internal.IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService) {
            if (typeof(TDataService).Equals(typeof(LightSwitchApplication.ApplicationData))) return new ApplicationData(dataService);
            else return base.CreateDataServiceImplementation<TDataService>(dataService);
        }
    }
    
    [System.ComponentModel.Composition.ExportAttribute(typeof(Microsoft.LightSwitch.Internal.ITypeMappingProvider))]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.ComponentModel.Composition.PartCreationPolicyAttribute(System.ComponentModel.Composition.CreationPolicy.Shared)]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public class __TypeMapping : Microsoft.LightSwitch.Internal.ITypeMappingProvider {
        
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public __TypeMapping() {
        }
        
        System.Type Microsoft.LightSwitch.Internal.ITypeMappingProvider.GetImplementationType(System.Type definitionType) {
            bool temp0 = typeof(LightSwitchApplication.Source).Equals(definitionType);
            if (temp0) return typeof(Source);
            temp0 = typeof(LightSwitchApplication.Destination).Equals(definitionType);
            if (temp0) return typeof(Destination);
            temp0 = typeof(LightSwitchApplication.CityList).Equals(definitionType);
            if (temp0) return typeof(CityList);
            temp0 = typeof(LightSwitchApplication.StateList).Equals(definitionType);
            if (temp0) return typeof(StateList);
            temp0 = typeof(LightSwitchApplication.TruckOwner).Equals(definitionType);
            if (temp0) return typeof(TruckOwner);
            temp0 = typeof(LightSwitchApplication.Carrier).Equals(definitionType);
            if (temp0) return typeof(Carrier);
            temp0 = typeof(LightSwitchApplication.Driver).Equals(definitionType);
            if (temp0) return typeof(Driver);
            temp0 = typeof(LightSwitchApplication.Product).Equals(definitionType);
            if (temp0) return typeof(Product);
            temp0 = typeof(LightSwitchApplication.OrderHeader).Equals(definitionType);
            if (temp0) return typeof(OrderHeader);
            temp0 = typeof(LightSwitchApplication.PaymentDetail).Equals(definitionType);
            if (temp0) return typeof(PaymentDetail);
            temp0 = typeof(LightSwitchApplication.InvoiceHeader).Equals(definitionType);
            if (temp0) return typeof(InvoiceHeader);
            temp0 = typeof(LightSwitchApplication.InvoiceDetail).Equals(definitionType);
            if (temp0) return typeof(InvoiceDetail);
            return null;
        }
    }
}

[System.ComponentModel.Composition.ExportAttribute(typeof(Microsoft.LightSwitch.Model.IApplicationDefinitionLoaderService))]
public class ApplicationDefinitionLoader : Microsoft.LightSwitch.Model.IApplicationDefinitionLoaderService {
    private const string AppDefinition = @"ApplicationDefinition.lsml";
    
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    public ApplicationDefinitionLoader() {
    }
    
    public System.Collections.Generic.IEnumerable<System.IO.Stream> LoadModelFragments() {
        System.Collections.Generic.List<System.IO.Stream> streams = new System.Collections.Generic.List<System.IO.Stream>();
        System.IO.MemoryStream lsmlStream;
        System.Xml.Linq.XDocument appModel = System.Xml.Linq.XDocument.Load(AppDefinition);
        lsmlStream = new System.IO.MemoryStream();
        appModel.Save(lsmlStream);
        lsmlStream.Seek(0, System.IO.SeekOrigin.Begin);
        streams.Add(lsmlStream);
        return streams;
    }
}
