namespace MyFinances.Presentation.Properties {
    
    
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class AccountNavControl_Strings {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        internal AccountNavControl_Strings() {
        }
        
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("MyFinances.Presentation.Properties.AccountNavControl_Strings", typeof(AccountNavControl_Strings).Assembly);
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

        internal static string Group_AvailableAccounts {
            get {
                return ResourceManager.GetString("Group_AvailableAccounts", resourceCulture);
            }
        }

        internal static string Group_QuickLinks {
            get {
                return ResourceManager.GetString("Group_QuickLinks", resourceCulture);
            }
        }

        internal static string Item_AddAccount {
            get {
                return ResourceManager.GetString("Item_AddAccount", resourceCulture);
            }
        }

        internal static string Item_EditAccount {
            get {
                return ResourceManager.GetString("Item_EditAccount", resourceCulture);
            }
        }

        internal static string Item_RemoveAccount {
            get {
                return ResourceManager.GetString("Item_RemoveAccount", resourceCulture);
            }
        }

        internal static string Item_SchedulePayment {
            get {
                return ResourceManager.GetString("Item_SchedulePayment", resourceCulture);
            }
        }

        internal static string Item_SyncWithBank {
            get {
                return ResourceManager.GetString("Item_SyncWithBank", resourceCulture);
            }
        }

        internal static string Node_401K {
            get {
                return ResourceManager.GetString("Node_401K", resourceCulture);
            }
        }

        internal static string Node_Accounts {
            get {
                return ResourceManager.GetString("Node_Accounts", resourceCulture);
            }
        }

        internal static string Node_Checkings {
            get {
                return ResourceManager.GetString("Node_Checkings", resourceCulture);
            }
        }

        internal static string Node_Checkings_Credits {
            get {
                return ResourceManager.GetString("Node_Checkings_Credits", resourceCulture);
            }
        }

        internal static string Node_Checkings_Debits {
            get {
                return ResourceManager.GetString("Node_Checkings_Debits", resourceCulture);
            }
        }

        internal static string Node_Credit {
            get {
                return ResourceManager.GetString("Node_Credit", resourceCulture);
            }
        }

        internal static string Node_Credit_Balance {
            get {
                return ResourceManager.GetString("Node_Credit_Balance", resourceCulture);
            }
        }

        internal static string Node_Investment {
            get {
                return ResourceManager.GetString("Node_Investment", resourceCulture);
            }
        }

        internal static string Node_MoneyMarket {
            get {
                return ResourceManager.GetString("Node_MoneyMarket", resourceCulture);
            }
        }

        internal static string Node_Savings {
            get {
                return ResourceManager.GetString("Node_Savings", resourceCulture);
            }
        }

        internal static string Node_Savings_Credits {
            get {
                return ResourceManager.GetString("Node_Savings_Credits", resourceCulture);
            }
        }

        internal static string Node_Savings_Debits {
            get {
                return ResourceManager.GetString("Node_Savings_Debits", resourceCulture);
            }
        }
    }
}
