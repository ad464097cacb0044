namespace PCS1121.My.Resources
{
    /// <summary>Strongly typed access to the program's resources (My\Resources.resx).</summary>
    [global::System.Diagnostics.DebuggerNonUserCode()]
    [global::System.Runtime.CompilerServices.CompilerGenerated()]
    internal class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;
        private static global::System.Globalization.CultureInfo resourceCulture;

        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("PCS1121.My.Resources.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture
        {
            get { return resourceCulture; }
            set { resourceCulture = value; }
        }

        /// <summary>Word template TBFPR1_1.mht</summary>
        internal static string TBFPR1_1
        {
            get { return ResourceManager.GetString("TBFPR1_1", resourceCulture); }
        }

        /// <summary>Word template TBFPR2_1.mht</summary>
        internal static string TBFPR2_1
        {
            get { return ResourceManager.GetString("TBFPR2_1", resourceCulture); }
        }

        /// <summary>Word template FACTORY_DATASection.htm</summary>
        internal static string FACTORY_DATASection
        {
            get { return ResourceManager.GetString("FACTORY_DATASection", resourceCulture); }
        }

        /// <summary>Word template CCC_CODESection.htm</summary>
        internal static string CCC_CODESection
        {
            get { return ResourceManager.GetString("CCC_CODESection", resourceCulture); }
        }

        /// <summary>Word template PROD_KINDSection.htm</summary>
        internal static string PROD_KINDSection
        {
            get { return ResourceManager.GetString("PROD_KINDSection", resourceCulture); }
        }

        /// <summary>Word template SERIAL_DATASection.htm</summary>
        internal static string SERIAL_DATASection
        {
            get { return ResourceManager.GetString("SERIAL_DATASection", resourceCulture); }
        }

        /// <summary>Word template REPORT_DATASection.htm</summary>
        internal static string REPORT_DATASection
        {
            get { return ResourceManager.GetString("REPORT_DATASection", resourceCulture); }
        }

        /// <summary>Word template CERT_DATASection.htm</summary>
        internal static string CERT_DATASection
        {
            get { return ResourceManager.GetString("CERT_DATASection", resourceCulture); }
        }

        /// <summary>Word template APPROVE_CASE.htm</summary>
        internal static string APPROVE_CASE
        {
            get { return ResourceManager.GetString("APPROVE_CASE", resourceCulture); }
        }

        /// <summary>Mark of a checked box.</summary>
        internal static string CheckedSymbol
        {
            get { return ResourceManager.GetString("CheckedSymbol", resourceCulture); }
        }

        /// <summary>Mark of an unchecked box.</summary>
        internal static string UncheckSymbol
        {
            get { return ResourceManager.GetString("UncheckSymbol", resourceCulture); }
        }
    }
}
