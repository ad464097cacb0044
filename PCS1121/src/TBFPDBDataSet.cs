using System;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

namespace PCS1121
{
    /// <summary>
    /// Typed data set of the code database. The database is the file TBFPDB.xml beside the
    /// program, this data set written as XML; the table adapters read it with ReadXml.
    /// </summary>
    [DesignerCategory("code")]
    public partial class TBFPDBDataSet : DataSet
    {
        public TBFPDBDataSet()
        {
            DataSetName = "TBFPDBDataSet";
            Tables.Add(new Normal_CodeDataTable());
            Tables.Add(new vig_VPCProductDataTable());
            Tables.Add(new File_SettingDataTable());
        }

        public Normal_CodeDataTable Normal_Code => (Normal_CodeDataTable)Tables["Normal_Code"];
        public vig_VPCProductDataTable vig_VPCProduct => (vig_VPCProductDataTable)Tables["vig_VPCProduct"];
        public File_SettingDataTable File_Setting => (File_SettingDataTable)Tables["File_Setting"];

        private static TBFPDBDataSet database;

        /// <summary>
        /// The code database, read once from TBFPDB.xml beside the program; the adapters hand out
        /// copies of its rows, so it is never changed.
        /// </summary>
        public static TBFPDBDataSet Load()
        {
            if (database == null)
            {
                var dataSet = new TBFPDBDataSet();
                dataSet.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TBFPDB.xml"), XmlReadMode.IgnoreSchema);
                database = dataSet;
            }
            return database;
        }

        /// <summary>Codes by kind: Code_Kind, Code_Id, Code_Name (Chinese), Code_EName (English).</summary>
        public class Normal_CodeDataTable : DataTable
        {
            public Normal_CodeDataTable() : base("Normal_Code")
            {
                foreach (string column in new[] { "Code_Kind", "Code_Id", "Code_Name", "Code_EName" })
                    Columns.Add(column, typeof(string));
            }

            protected override DataTable CreateInstance()
            {
                return new Normal_CodeDataTable();
            }
        }

        /// <summary>Product sub-kinds of each product kind.</summary>
        public class vig_VPCProductDataTable : DataTable
        {
            public vig_VPCProductDataTable() : base("vig_VPCProduct")
            {
                foreach (string column in new[] { "prodKind_Code_ID", "prod_Code_ID", "prod_Name" })
                    Columns.Add(column, typeof(string));
            }

            protected override DataTable CreateInstance()
            {
                return new vig_VPCProductDataTable();
            }
        }

        /// <summary>
        /// Documents required for an application kind (Setup_Type 3), for one of its CCC codes
        /// (Setup_Type 1) or for one of its product kinds (Setup_Type 2, Setup_Value the code).
        /// </summary>
        public class File_SettingDataTable : DataTable
        {
            public File_SettingDataTable() : base("File_Setting")
            {
                foreach (string column in new[] { "Setup_Type", "APPLY_KIND", "Setup_Value", "DOC_TYPE", "DOC_KIND", "Doc_Type_Name", "Doc_Kind_Name" })
                    Columns.Add(column, typeof(string));
            }

            protected override DataTable CreateInstance()
            {
                return new File_SettingDataTable();
            }
        }
    }
}

namespace PCS1121.TBFPDBDataSetTableAdapters
{
    [DesignerCategory("code")]
    public class Normal_CodeTableAdapter : Component
    {
        public TBFPDBDataSet.Normal_CodeDataTable GetDataByCode_Kind(string Code_Kind)
        {
            var table = new TBFPDBDataSet.Normal_CodeDataTable();
            foreach (DataRow row in TBFPDBDataSet.Load().Normal_Code.Rows)
            {
                if (Code_Kind.Equals(row["Code_Kind"]))
                    table.ImportRow(row);
            }
            return table;
        }

        /// <summary>The English name of the first code of the kind whose Chinese name is like the pattern (% any text, _ one character).</summary>
        public string ScalarQueryENAME(string Code_Kind, string Code_Name)
        {
            var like = new Regex("^" + Regex.Escape(Code_Name).Replace("%", ".*").Replace("_", ".") + "$", RegexOptions.Singleline);
            return GetDataByCode_Kind(Code_Kind).Rows.Cast<DataRow>()
                .Where(row => like.IsMatch(row["Code_Name"].ToString()))
                .Select(row => row["Code_EName"].ToString()).FirstOrDefault();
        }

        /// <summary>Bodies that issue quality certificates (modules 3 and 4).</summary>
        public TBFPDBDataSet.Normal_CodeDataTable GetFACTORY1()
        {
            return GetDataByCode_Kind("FACTORY1");
        }

        /// <summary>Bodies that inspect factories (module 7, mode 6).</summary>
        public TBFPDBDataSet.Normal_CodeDataTable GetFACTORY2()
        {
            return GetDataByCode_Kind("FACTORY2");
        }
    }

    /// <summary>The report labs: codes of kind 03.</summary>
    [DesignerCategory("code")]
    public class Normal_CodeKind3TableAdapter : Component
    {
        public TBFPDBDataSet.Normal_CodeDataTable GetData()
        {
            return new Normal_CodeTableAdapter().GetDataByCode_Kind("03");
        }
    }

    [DesignerCategory("code")]
    public class vig_VPCProductTableAdapter : Component
    {
        public TBFPDBDataSet.vig_VPCProductDataTable GetDataByprodKind_Code_ID(string prodKind_Code_ID)
        {
            var table = new TBFPDBDataSet.vig_VPCProductDataTable();
            foreach (DataRow row in TBFPDBDataSet.Load().vig_VPCProduct.Rows)
            {
                if (prodKind_Code_ID.Equals(row["prodKind_Code_ID"]))
                    table.ImportRow(row);
            }
            return table;
        }
    }
}
