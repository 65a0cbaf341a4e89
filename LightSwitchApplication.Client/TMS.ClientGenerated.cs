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
            if (typeof(LightSwitchApplication.Source).Equals(definitionType)) return typeof(Source);
            if (typeof(LightSwitchApplication.Destination).Equals(definitionType)) return typeof(Destination);
            if (typeof(LightSwitchApplication.CityList).Equals(definitionType)) return typeof(CityList);
            if (typeof(LightSwitchApplication.StateList).Equals(definitionType)) return typeof(StateList);
            if (typeof(LightSwitchApplication.TruckOwner).Equals(definitionType)) return typeof(TruckOwner);
            if (typeof(LightSwitchApplication.Carrier).Equals(definitionType)) return typeof(Carrier);
            if (typeof(LightSwitchApplication.Driver).Equals(definitionType)) return typeof(Driver);
            if (typeof(LightSwitchApplication.Product).Equals(definitionType)) return typeof(Product);
            if (typeof(LightSwitchApplication.OrderHeader).Equals(definitionType)) return typeof(OrderHeader);
            if (typeof(LightSwitchApplication.PaymentDetail).Equals(definitionType)) return typeof(PaymentDetail);
            if (typeof(LightSwitchApplication.InvoiceHeader).Equals(definitionType)) return typeof(InvoiceHeader);
            if (typeof(LightSwitchApplication.InvoiceDetail).Equals(definitionType)) return typeof(InvoiceDetail);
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
