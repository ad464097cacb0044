/*
 * Plain data holders with public fields and no logic, passed between other parts of the program.
 * Holders for repeating items also own a DataTable whose columns are defined in the constructor
 * and which starts with no rows. PRODUCT_DATA, TRANS_DATA_M and AGENT_SALE build their nested
 * holders in their constructors, so those references are non-null on a freshly created object. The
 * single-value fields and the table rows are not linked: writing one leaves the other unchanged,
 * and the string count fields are never derived from a table's row count.
 */
using System;
using System.Data;

namespace PCS1121.ModuleDATA
{
    public class APPLY_KIND
    {
        /// <summary>
        /// Being readonly, this can only be assigned in the constructor, so every instance reports
        /// "1.0.0".
        /// </summary>
        public readonly string Ver;

        public APPLY_KIND()
        {
            this.Ver = "1.0.0";
        }

        /// <summary>
        /// These three fields have no initializer and stay null until a caller sets them.
        /// </summary>
        public string Kind;
        public string APPLY_NO;
        public string FACTVRE_CODE;

    }

    /// <summary>
    /// Has no constructor, so every field starts as null; readers should expect null for any value
    /// a caller did not fill.
    /// </summary>
    public class APPLY_DATA
    {

        public string NameChinese;
        public string AddressChinese;
        public string CompanyID;
        public string NameOfManager;
        public string ManagerEmail;
        public string NameOfContact;
        public string TelOfContact;
        public string FaxOfContact;
        public string Email;
        public string Agent_NameChinese;
        public string Agent_AddressChinese;
        public string Agent_CompanyID;
        public string Agent_NameOfContact;
        public string Agent_TelOfContact;
        public string Agent_FaxOfContact;
        public string Agent_Email;

    }

    public class FACTORY_DATA
    {
        /// <summary>
        /// Held as a string and not computed from FACTORY_DATATable, so it matches Rows.Count only
        /// if the caller keeps it in step.
        /// </summary>
        public string FACTORY_count;
        public string FACTORY_UNID;
        public string FACTORY_U;
        public string FACTORY_N;
        public string FACTORY_A;
        public string FACTORY_O;
        public string FACTORY_L;
        public string FACTORY_R;
        public string FACTORY_C;
        /// <summary>
        /// The string FACTORY_C and this DateTime are separate copies; nothing here converts one
        /// into the other, and until assigned this holds DateTime.MinValue.
        /// </summary>
        public DateTime FACTORY_C_DateTime;
        public string FACTORY_D;
        public string FACTORY_M;
        public DataTable FACTORY_DATATable;

        /// <summary>
        /// Builds a 14-column schema: 13 string columns and one DateTime column. Values passed to
        /// Rows.Add(params object[]) map by position, so the fourth value lands in FACTORY_E, not
        /// in FACTORY_A.
        /// </summary>
        public FACTORY_DATA()
        {
            this.FACTORY_DATATable = new DataTable();
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_UNID", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_U", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_N", typeof(System.String)));
            // FACTORY_E, FACTORY_P and FACTORY_S have no matching single-value field in this
            // class, so they can only be carried through the table.
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_E", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_A", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_P", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_O", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_L", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_S", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_R", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_C", typeof(System.String)));
            // Typed as DateTime, so a row value here must be a DateTime or DBNull; an
            // unconvertible value makes the DataTable throw when the row is set.
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_C_DateTime", typeof(System.DateTime)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_D", typeof(System.String)));
            this.FACTORY_DATATable.Columns.Add(new DataColumn("FACTORY_M", typeof(System.String)));

        }

    }

    /// <summary>
    /// Groups one product's scalar fields with five nested holders, each carrying its own table of
    /// repeating items.
    /// </summary>
    public class PRODUCT_DATA
    {
        public string CName;
        public string EName;
        public string Type;
        public string ModuleType;
        public string Pre_Audit;
        public CCC_CODE thisCCC_CODE;
        public SERIAL_DATA thisSERIAL_DATA;
        public REPORT_DATA thisREPORT_DATA;
        public CERT_DATA thisCERT_DATA;
        public PROD_KIND thisPROD_KIND;

        /// <summary>
        /// Creates every nested holder up front, so code can write into thisCCC_CODE.CCC_CodeTable
        /// and the others without a null check unless a caller later replaces a reference.
        /// </summary>
        public PRODUCT_DATA()
        {
            this.thisCCC_CODE = new CCC_CODE();
            this.thisSERIAL_DATA = new SERIAL_DATA();
            this.thisREPORT_DATA = new REPORT_DATA();
            this.thisCERT_DATA = new CERT_DATA();
            this.thisPROD_KIND = new PROD_KIND();
        }

    }

    public class CCC_CODE
    {
        public string CCC_Count;
        public string CCC_Code_UNID;
        public string CCC_Code;
        /// <summary>
        /// A field of the same name also exists in PROD_KIND; the two are separate and not
        /// synchronized.
        /// </summary>
        public string PROD_Kind;
        public DataTable CCC_CodeTable;

        /// <summary>
        /// Column order is CCC_Code_UNID, CCC_Code, PROD_Kind; positional row inserts must follow
        /// it.
        /// </summary>
        public CCC_CODE()
        {
            this.CCC_CodeTable = new DataTable();
            this.CCC_CodeTable.Columns.Add(new DataColumn("CCC_Code_UNID", typeof(System.String)));
            this.CCC_CodeTable.Columns.Add(new DataColumn("CCC_Code", typeof(System.String)));
            this.CCC_CodeTable.Columns.Add(new DataColumn("PROD_Kind", typeof(System.String)));
        }

    }

    public class PROD_KIND
    {
        public string PROD_Count;
        public string PROD_UNID;
        public string PROD_Kind;
        public DataTable PROD_KINDTable;

        /// <summary>
        /// Two string columns; a row added with three values would throw because the table has only
        /// two columns.
        /// </summary>
        public PROD_KIND()
        {
            this.PROD_KINDTable = new DataTable();
            this.PROD_KINDTable.Columns.Add(new DataColumn("PROD_UNID", typeof(System.String)));
            this.PROD_KINDTable.Columns.Add(new DataColumn("PROD_Kind", typeof(System.String)));
        }

    }

    public class SERIAL_DATA
    {
        public string SERIAL_Count;
        public string SERIAL_UNID;
        public string SERIAL_NO;
        public string SERIAL_S;
        public  DataTable SERIAL_DATATable;

        /// <summary>
        /// Three string columns in the order SERIAL_UNID, SERIAL_NO, SERIAL_S, matching the scalar
        /// fields other than SERIAL_Count.
        /// </summary>
        public SERIAL_DATA()
        {
            this.SERIAL_DATATable = new DataTable();
            this.SERIAL_DATATable.Columns.Add(new DataColumn("SERIAL_UNID", typeof(System.String)));
            this.SERIAL_DATATable.Columns.Add(new DataColumn("SERIAL_NO", typeof(System.String)));
            this.SERIAL_DATATable.Columns.Add(new DataColumn("SERIAL_S", typeof(System.String)));
        }

    }

    public class REPORT_DATA
    {
        public string REPORT_Count;
        public string REPORT_UNID;
        public string REPORT_L;
        public string REPORT_R;
        public  DataTable REPORT_DATATable;

        /// <summary>
        /// Three string columns whose names mirror the scalar fields other than REPORT_Count.
        /// </summary>
        public REPORT_DATA()
        {
            this.REPORT_DATATable = new DataTable();
            this.REPORT_DATATable.Columns.Add(new DataColumn("REPORT_UNID", typeof(System.String)));
            this.REPORT_DATATable.Columns.Add(new DataColumn("REPORT_L", typeof(System.String)));
            this.REPORT_DATATable.Columns.Add(new DataColumn("REPORT_R", typeof(System.String)));
        }

    }

    public class CERT_DATA
    {
        public string CERT_Count;
        public string CERT_UNID;
        public string CERT_T;
        public string CERT_N;
        public string CERT_D;
        public string CERT_E;
        /// <summary>
        /// CERT_D and CERT_E each have a string field and a DateTime field; all four are written
        /// independently, and the DateTime ones default to DateTime.MinValue.
        /// </summary>
        public DateTime CERT_D_DateTime;
        public DateTime CERT_E_DateTime;
        public  DataTable CERT_DATATable;

        /// <summary>
        /// Seven columns: five strings, then the two DateTime columns last, so positional inserts
        /// must put the two dates in the sixth and seventh places.
        /// </summary>
        public CERT_DATA()
        {
            this.CERT_DATATable = new DataTable();
            this.CERT_DATATable.Columns.Add(new DataColumn("CERT_UNID", typeof(System.String)));
            this.CERT_DATATable.Columns.Add(new DataColumn("CERT_T", typeof(System.String)));
            this.CERT_DATATable.Columns.Add(new DataColumn("CERT_N", typeof(System.String)));
            this.CERT_DATATable.Columns.Add(new DataColumn("CERT_D", typeof(System.String)));
            this.CERT_DATATable.Columns.Add(new DataColumn("CERT_E", typeof(System.String)));
            this.CERT_DATATable.Columns.Add(new DataColumn("CERT_D_DateTime", typeof(System.DateTime)));
            this.CERT_DATATable.Columns.Add(new DataColumn("CERT_E_DateTime", typeof(System.DateTime)));
        }

    }

    /// <summary>
    /// A single-field holder with no constructor, so PostponeRsp is null until assigned.
    /// </summary>
    public class POSTPONE_CASE
    {
        public string PostponeRsp;

    }

    /// <summary>
    /// Holds no table and has no constructor; CertDate and CertDate_DateTime are stored
    /// independently and nothing keeps them equal.
    /// </summary>
    public class DESIGED_DATA
    {
        public string CompanyUID;
        public string NameChinese;
        public string AddressChinese;
        public string NameOfContact;
        public string TelOfContact;
        public string FaxOfContact;
        public string Email;
        public string CertDate;
        public DateTime CertDate_DateTime;

    }
    
    /// <summary>
    /// Pairs single-value fields with one TRANS_DATA_D, which the constructor creates so its table
    /// is ready to receive rows.
    /// </summary>
    public class TRANS_DATA_M
    {
        public string ApplyNo;
        public string CompanyUID;
        public string NameChinese;
        public string AddressChinese;
        public string NameOfManager;
        public string NameOfContact;
        public string TelOfContact;
        public string FaxOfContact;
        public string Email;
        public TRANS_DATA_D thisTRANS_DATA_D;

        public TRANS_DATA_M()
        {
            this.thisTRANS_DATA_D = new TRANS_DATA_D();
        }

    }

    /// <summary>
    /// Two string columns; TRANS_Count is a string kept outside the table and is not updated when
    /// rows are added.
    /// </summary>
    public class TRANS_DATA_D
    {
        public string TRANS_Count;
        public string TRANS_UNID;
        public string TRANS_N;
        public  DataTable TRANS_DATATable;
        public TRANS_DATA_D()
        {
            this.TRANS_DATATable = new DataTable();
            this.TRANS_DATATable.Columns.Add(new DataColumn("TRANS_UNID", typeof(System.String)));
            this.TRANS_DATATable.Columns.Add(new DataColumn("TRANS_N", typeof(System.String)));
        }

    }

    /// <summary>
    /// Mixes contact fields with the scalar CASECHANGE fields and a five-column table built in the
    /// constructor.
    /// </summary>
    public class CASECHANGE_DATA
    {
        public string Contact;
        public string ContactTel;
        public string ContactFax;
        public string CASECHANGE_Count;
        public string CASECHANGE_UNID;
        public string CASECHANGE_C;
        public string CASECHANGE_S;
        public string CASECHANGE_B;
        public string CASECHANGE_A;
        public  DataTable CASECHANGE_DATATable;
        /// <summary>
        /// Five string columns; none of Contact, ContactTel or ContactFax has a column, so those
        /// travel only as fields.
        /// </summary>
        public CASECHANGE_DATA()
        {
            this.CASECHANGE_DATATable = new DataTable();
            this.CASECHANGE_DATATable.Columns.Add(new DataColumn("CASECHANGE_UNID", typeof(System.String)));
            this.CASECHANGE_DATATable.Columns.Add(new DataColumn("CASECHANGE_C", typeof(System.String)));
            this.CASECHANGE_DATATable.Columns.Add(new DataColumn("CASECHANGE_S", typeof(System.String)));
            this.CASECHANGE_DATATable.Columns.Add(new DataColumn("CASECHANGE_B", typeof(System.String)));
            this.CASECHANGE_DATATable.Columns.Add(new DataColumn("CASECHANGE_A", typeof(System.String)));
        }

    }

    /// <summary>
    /// No constructor and no table; all four fields start as null.
    /// </summary>
    public class APPROVE_CASE
    {
        public string ApprvRsp;
        public string Contact;
        public string ContactTel;
        public string ContactFax;

    }

    /// <summary>
    /// Single-value fields plus one AGENT_SERIAL created in the constructor, so the table of serial
    /// rows exists on every new instance.
    /// </summary>
    public class AGENT_SALE
    {
        public string Agent_ApplyNo;
        public string Agent_CompanyID;
        public string Agent_NameOfManager;
        public string Agent_NameOfContact;
        public string Agent_NameChinese;
        public string Agent_AddressChinese;
        public string Agent_TelOfContact;
        public string Agent_Email;
        public string Agent_Date;
        public string Agent_ProductName;
        public AGENT_SERIAL thisAGENT_SERIAL;
        public AGENT_SALE()
        {
            this.thisAGENT_SERIAL = new AGENT_SERIAL();
        }

    }

    public class AGENT_SERIAL
    {
        public string Agent_Count;
        public string Agent_UNID;
        public string Agent_Serial;
        public DataTable AGENT_SERIAL_DATATable;

        /// <summary>
        /// Two string columns named after Agent_UNID and Agent_Serial; Agent_Count has no column.
        /// </summary>
        public AGENT_SERIAL()
        {
            this.AGENT_SERIAL_DATATable = new DataTable();
            this.AGENT_SERIAL_DATATable.Columns.Add(new DataColumn("Agent_UNID", typeof(System.String)));
            this.AGENT_SERIAL_DATATable.Columns.Add(new DataColumn("Agent_Serial", typeof(System.String)));
        }
    }
    
    /// <summary>
    /// Unlike the other holders, its field and table names drop the _DATA suffix, so reflection- or
    /// name-based mapping code must use these exact names.
    /// </summary>
    public class Attach_File
    {
        public string File_Count;
        public string Attach_File_UNID;
        public string Doc_Type;
        public string Doc_Kind;
        public string File_Name;
        public DataTable Attach_FileTable;

        /// <summary>
        /// Four string columns in the order Attach_File_UNID, Doc_Type, Doc_Kind, File_Name,
        /// matching the scalar fields other than File_Count.
        /// </summary>
        public Attach_File()
        {
            this.Attach_FileTable = new DataTable();
            this.Attach_FileTable.Columns.Add(new DataColumn("Attach_File_UNID", typeof(System.String)));
            this.Attach_FileTable.Columns.Add(new DataColumn("Doc_Type", typeof(System.String)));
            this.Attach_FileTable.Columns.Add(new DataColumn("Doc_Kind", typeof(System.String)));
            this.Attach_FileTable.Columns.Add(new DataColumn("File_Name", typeof(System.String)));
        }

    }
}
