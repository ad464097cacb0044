using System.Data;
using System.Linq;

namespace PCS1121.ModuleDATA
{
    /// <summary>
    /// The documents an application needs, from the File_Setting table of the code database:
    /// type 1 by CCC code, type 2 by product kind, type 3 by application kind alone. The lists
    /// are the caller's quoted, comma-separated values ('a','b').
    /// </summary>
    public static class FileSetting
    {
        public static DataTable GetDataBySetup_Type1(string APPLY_KIND, string CCC_Codes)
        {
            return Select("1", APPLY_KIND, CCC_Codes);
        }

        public static DataTable GetDataBySetup_Type2(string APPLY_KIND, string PROD_Kinds)
        {
            return Select("2", APPLY_KIND, PROD_Kinds);
        }

        public static DataTable GetDataBySetup_Type3(string APPLY_KIND)
        {
            return Select("3", APPLY_KIND, null);
        }

        /// <summary>Each required document once (DOC_TYPE, DOC_KIND, Doc_Type_Name, Doc_Kind_Name), in the order of the table.</summary>
        private static DataTable Select(string Setup_Type, string APPLY_KIND, string quotedValues)
        {
            var values = quotedValues == null ? null : quotedValues.Split(',').Select(v => v.Trim().Trim('\'')).ToList();
            var result = new DataTable();
            foreach (string column in new[] { "DOC_TYPE", "DOC_KIND", "Doc_Type_Name", "Doc_Kind_Name" })
                result.Columns.Add(column, typeof(string));
            foreach (DataRow row in TBFPDBDataSet.Load().File_Setting.Rows)
            {
                if (!Setup_Type.Equals(row["Setup_Type"]) || !APPLY_KIND.Equals(row["APPLY_KIND"]))
                    continue;
                if (values != null && !values.Contains(row["Setup_Value"].ToString()))
                    continue;
                if (result.Rows.Cast<DataRow>().Any(r => r["DOC_TYPE"].Equals(row["DOC_TYPE"]) && r["DOC_KIND"].Equals(row["DOC_KIND"])))
                    continue;
                result.Rows.Add(row["DOC_TYPE"], row["DOC_KIND"], row["Doc_Type_Name"], row["Doc_Kind_Name"]);
            }
            return result;
        }
    }
}
