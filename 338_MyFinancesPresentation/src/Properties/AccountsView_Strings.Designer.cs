namespace MyFinances.Presentation.Properties {
    
    
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class AccountsView_Strings {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        internal AccountsView_Strings() {
        }
        
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("MyFinances.Presentation.Properties.AccountsView_Strings", typeof(AccountsView_Strings).Assembly);
                }
                return resourceMan;
            }
        }
        
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }

        internal static string AccountAnalysisChart_DataPoint_Gains {
            get {
                return ResourceManager.GetString("AccountAnalysisChart_DataPoint_Gains", resourceCulture);
            }
        }

        internal static string AccountAnalysisChart_DataPoint_Losses {
            get {
                return ResourceManager.GetString("AccountAnalysisChart_DataPoint_Losses", resourceCulture);
            }
        }

        internal static string NetWorthChangeText_NetWorthChange_Formatted {
            get {
                return ResourceManager.GetString("NetWorthChangeText_NetWorthChange_Formatted", resourceCulture);
            }
        }

        internal static string NetWorthChangeText_TotalNetWorth_Formatted {
            get {
                return ResourceManager.GetString("NetWorthChangeText_TotalNetWorth_Formatted", resourceCulture);
            }
        }

        internal static string TransactionsGrid_ColumnHeader_Items {
            get {
                return ResourceManager.GetString("TransactionsGrid_ColumnHeader_Items", resourceCulture);
            }
        }

        internal static string TransactionsGrid_NewRowPrompt {
            get {
                return ResourceManager.GetString("TransactionsGrid_NewRowPrompt", resourceCulture);
            }
        }
    }
}
