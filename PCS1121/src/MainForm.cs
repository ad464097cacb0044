/*
 * Holds the form's references to its text boxes, labels, grid columns, data set, menu items,
 * masked boxes and save dialog. Most are plain auto-properties that only store an object. The ones
 * whose events the form reacts to are backed by a private field, and their setter moves one fixed
 * handler of this form from the control stored before to the new one. So assigning the control is
 * what subscribes its event, and assigning null unsubscribes it. Every accessor of those wrapped
 * properties is marked Synchronized, so each get or set takes a lock on the form instance itself.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace PCS1121
{
    public partial class MainForm : Form
    {

        /// <summary>
        /// Plain auto-property: storing a control here subscribes no event, so no handler of this
        /// form reacts to it through this property.
        /// </summary>
        internal virtual TextBox TextBoxAGENT_SALEAgent_AddressChinese { get; set; }
        internal virtual TextBox TextBoxAGENT_SALEAgent_NameChinese { get; set; }

        /// <summary>
        /// Backing field; null until the setter first runs, and afterwards the only control on
        /// which this property keeps TextChanged subscribed.
        /// </summary>
        private TextBox _TextBoxAGENT_SALEAgent_ApplyNo;
        internal virtual TextBox TextBoxAGENT_SALEAgent_ApplyNo
        {
            // Synchronized on an instance accessor locks the form object for the whole call, so
            // this read waits while another thread is inside any accessor of this form marked the
            // same way.
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TextBoxAGENT_SALEAgent_ApplyNo;
            }
            // The setter takes the same instance lock, so the detach, store and attach steps below
            // run as one unit against other Synchronized accessors on this form.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is built on every set. Removing it still works because delegates
                // with the same target and method compare equal, so -= finds the one added by an
                // earlier set.
                EventHandler obj = TextBoxAGENT_SALEAgent_ApplyNo_TextChanged;
                // On the first assignment there is no previous control, and this check keeps the
                // unsubscribe from dereferencing null.
                if (_TextBoxAGENT_SALEAgent_ApplyNo != null)
                {
                    // Detaching first means a replaced box no longer calls this form's handler
                    // when its text changes. Assigning the same box twice runs -= then +=, leaving
                    // one subscription rather than two, so the handler does not run twice per
                    // edit.
                    _TextBoxAGENT_SALEAgent_ApplyNo.TextChanged -= obj;
                }
                // Stored between detach and attach, so at no point is the handler left on both the
                // old and the new box.
                _TextBoxAGENT_SALEAgent_ApplyNo = value;
                // Assigning null stores null and attaches nothing, which leaves the old control
                // fully unhooked.
                if (_TextBoxAGENT_SALEAgent_ApplyNo != null)
                {
                    _TextBoxAGENT_SALEAgent_ApplyNo.TextChanged += obj;
                }
            }
        }

        /// <summary>
        /// Plain auto-property; unlike the ApplyNo box above, this box gets no handler through its
        /// property.
        /// </summary>
        internal virtual TextBox TextBoxAGENT_SALEAgent_CompanyID { get; set; }
        /// <summary>
        /// These labels are stored without event wiring. Their numbers have gaps here, and Label76,
        /// Label84 and Label86 are declared further down.
        /// </summary>
        internal virtual Label Label75 { get; set; }
        internal virtual Label Label77 { get; set; }
        internal virtual Label Label78 { get; set; }
        internal virtual Label Label79 { get; set; }
        internal virtual Label Label80 { get; set; }
        internal virtual Label Label81 { get; set; }
        internal virtual Label Label82 { get; set; }
        internal virtual Label Label83 { get; set; }

        /// <summary>
        /// Backing field for the date picker; same detach, store and attach rule as the text box
        /// wrappers, but for ValueChanged.
        /// </summary>
        private DateTimePicker _DateTimePickerAGENT_SALEAgent_Date;
        internal virtual DateTimePicker DateTimePickerAGENT_SALEAgent_Date
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _DateTimePickerAGENT_SALEAgent_Date;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // ValueChanged, not TextChanged, is the subscribed event, so the handler runs when
                // the picker's DateTime value changes.
                EventHandler obj = DateTimePickerAGENT_SALEAgent_Date_ValueChanged;
                if (_DateTimePickerAGENT_SALEAgent_Date != null)
                {
                    _DateTimePickerAGENT_SALEAgent_Date.ValueChanged -= obj;
                }

                // Storing after the detach keeps the handler from staying attached to a picker
                // that has been replaced.
                _DateTimePickerAGENT_SALEAgent_Date = value;
                if (_DateTimePickerAGENT_SALEAgent_Date != null)
                {
                    _DateTimePickerAGENT_SALEAgent_Date.ValueChanged += obj;
                }
            }
        }

        /// <summary>
        /// Neither this label nor the ProductName box below is wrapped, so edits to that box raise
        /// no handler wired by this class.
        /// </summary>
        internal virtual Label Label86 { get; set; }
        internal virtual TextBox TextBoxAGENT_SALEAgent_ProductName { get; set; }
        internal virtual Label Label76 { get; set; }
        /// <summary>
        /// Grid column references only; storing a column attaches no handler and changes nothing in
        /// the grid.
        /// </summary>
        internal virtual DataGridViewTextBoxColumn PROD_Kind { get; set; }
        internal virtual DataGridViewTextBoxColumn PROD_UNID { get; set; }
        internal virtual DataGridViewTextBoxColumn REPORT_L { get; set; }
        internal virtual DataGridViewTextBoxColumn REPORT_R { get; set; }
        internal virtual DataGridViewTextBoxColumn REPORT_UNID { get; set; }
        internal virtual DataGridViewTextBoxColumn CERT_T { get; set; }
        internal virtual DataGridViewTextBoxColumn CERT_N { get; set; }
        internal virtual DataGridViewTextBoxColumn CERT_D { get; set; }
        internal virtual DataGridViewTextBoxColumn CERT_E { get; set; }
        internal virtual DataGridViewTextBoxColumn CERT_UNID { get; set; }
        /// <summary>
        /// CERT_D_DateTime and CERT_E_DateTime are separate column objects from CERT_D and CERT_E;
        /// each is stored independently and nothing here keeps their values in step.
        /// </summary>
        internal virtual DataGridViewTextBoxColumn CERT_D_DateTime { get; set; }
        internal virtual DataGridViewTextBoxColumn CERT_E_DateTime { get; set; }
        internal virtual DataGridViewTextBoxColumn TRANS_N { get; set; }
        internal virtual DataGridViewTextBoxColumn TRANS_UNID { get; set; }

        /// <summary>
        /// Typed data set reference; the property only stores it, so nothing here loads, fills or
        /// clears it.
        /// </summary>
        internal virtual TBFPDBDataSet TBFPDBDataSet { get; set; }
        /// <summary>
        /// Top-level entries such as this one get no Click handler through their properties; only
        /// the wrapped items below do.
        /// </summary>
        internal virtual ToolStripMenuItem 檔案ToolStripMenuItem { get; set; }

        /// <summary>
        /// Backing field for a menu item whose Click the setter below routes to the form handler
        /// with the matching name.
        /// </summary>
        private ToolStripMenuItem _開啟新檔ToolStripMenuItem;
        internal virtual ToolStripMenuItem 開啟新檔ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _開啟新檔ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Click is the subscribed event for every wrapped menu item. The pattern matches
                // the text boxes, so reassigning the item moves the handler to the new item.
                EventHandler obj = 開啟新檔ToolStripMenuItem_Click;
                if (_開啟新檔ToolStripMenuItem != null)
                {
                    _開啟新檔ToolStripMenuItem.Click -= obj;
                }

                _開啟新檔ToolStripMenuItem = value;
                if (_開啟新檔ToolStripMenuItem != null)
                {
                    _開啟新檔ToolStripMenuItem.Click += obj;
                }
            }
        }

        /// <summary>
        /// Stored without a Click handler, unlike the neighbouring wrapped menu items.
        /// </summary>
        internal virtual ToolStripMenuItem 儲存ToolStripMenuItem { get; set; }

        /// <summary>
        /// Same Click wiring as the item above; null until first assigned.
        /// </summary>
        private ToolStripMenuItem _關閉檔案ToolStripMenuItem;
        internal virtual ToolStripMenuItem 關閉檔案ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _關閉檔案ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = 關閉檔案ToolStripMenuItem_Click;
                if (_關閉檔案ToolStripMenuItem != null)
                {
                    _關閉檔案ToolStripMenuItem.Click -= obj;
                }
                // Stored after the detach, so a replaced item no longer triggers this handler.
                _關閉檔案ToolStripMenuItem = value;
                if (_關閉檔案ToolStripMenuItem != null)
                {
                    _關閉檔案ToolStripMenuItem.Click += obj;
                }
            }
        }

        /// <summary>
        /// Another menu item with the same detach-then-attach Click wiring.
        /// </summary>
        private ToolStripMenuItem _儲存檔案ToolStripMenuItem;
        internal virtual ToolStripMenuItem 儲存檔案ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _儲存檔案ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler name follows the item name; renaming one without the other breaks
                // this method-group reference at compile time.
                EventHandler obj = 儲存檔案ToolStripMenuItem_Click;
                if (_儲存檔案ToolStripMenuItem != null)
                {
                    _儲存檔案ToolStripMenuItem.Click -= obj;
                }

                _儲存檔案ToolStripMenuItem = value;
                if (_儲存檔案ToolStripMenuItem != null)
                {
                    _儲存檔案ToolStripMenuItem.Click += obj;
                }
            }
        }

        /// <summary>
        /// Backing field; Click is wired by the setter exactly as for the other file menu items.
        /// </summary>
        private ToolStripMenuItem _另存新檔ToolStripMenuItem;
        internal virtual ToolStripMenuItem 另存新檔ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _另存新檔ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Built fresh per set; equality of delegates by target and method lets the removal
                // above succeed.
                EventHandler obj = 另存新檔ToolStripMenuItem_Click;
                if (_另存新檔ToolStripMenuItem != null)
                {
                    _另存新檔ToolStripMenuItem.Click -= obj;
                }

                _另存新檔ToolStripMenuItem = value;
                if (_另存新檔ToolStripMenuItem != null)
                {
                    _另存新檔ToolStripMenuItem.Click += obj;
                }
            }
        }

        /// <summary>
        /// Backing field for a menu item whose Click handler is attached only when a non-null item
        /// is assigned.
        /// </summary>
        private ToolStripMenuItem _結束ToolStripMenuItem;
        internal virtual ToolStripMenuItem 結束ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _結束ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = 結束ToolStripMenuItem_Click;
                if (_結束ToolStripMenuItem != null)
                {
                    _結束ToolStripMenuItem.Click -= obj;
                }

                // Assigning null here leaves the previous item detached and no new subscription
                // made.
                _結束ToolStripMenuItem = value;
                if (_結束ToolStripMenuItem != null)
                {
                    _結束ToolStripMenuItem.Click += obj;
                }
            }
        }

        /// <summary>
        /// Stored only; no Click handler is attached through this property.
        /// </summary>
        internal virtual ToolStripMenuItem 列印ToolStripMenuItem { get; set; }

        /// <summary>
        /// Backing field; same Click wiring and locking as the other wrapped menu items.
        /// </summary>
        private ToolStripMenuItem _列印申請書ToolStripMenuItem;
        internal virtual ToolStripMenuItem 列印申請書ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _列印申請書ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = 列印申請書ToolStripMenuItem_Click;
                if (_列印申請書ToolStripMenuItem != null)
                {
                    _列印申請書ToolStripMenuItem.Click -= obj;
                }

                // Stored between detach and attach, so the handler never runs for both the old and
                // the new item.
                _列印申請書ToolStripMenuItem = value;
                if (_列印申請書ToolStripMenuItem != null)
                {
                    _列印申請書ToolStripMenuItem.Click += obj;
                }
            }
        }

        /// <summary>
        /// Backing field; Click wiring follows the same rule as the item above.
        /// </summary>
        private ToolStripMenuItem _列印相關附件ToolStripMenuItem;
        internal virtual ToolStripMenuItem 列印相關附件ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _列印相關附件ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = 列印相關附件ToolStripMenuItem_Click;
                if (_列印相關附件ToolStripMenuItem != null)
                {
                    _列印相關附件ToolStripMenuItem.Click -= obj;
                }

                // Replacing this item moves the single subscription to the new one.
                _列印相關附件ToolStripMenuItem = value;
                if (_列印相關附件ToolStripMenuItem != null)
                {
                    _列印相關附件ToolStripMenuItem.Click += obj;
                }
            }
        }

        /// <summary>
        /// Neither of these two menu items is wrapped, so clicking them runs no handler wired by
        /// this class.
        /// </summary>
        internal virtual ToolStripMenuItem 說明ToolStripMenuItem { get; set; }
        internal virtual ToolStripMenuItem 線上說明ToolStripMenuItem { get; set; }
        /// <summary>
        /// Backing field; the setter wires Click to the form's handler like the other menu items.
        /// </summary>
        private ToolStripMenuItem _關於ToolStripMenuItem;
        internal virtual ToolStripMenuItem 關於ToolStripMenuItem
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _關於ToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = 關於ToolStripMenuItem_Click;
                if (_關於ToolStripMenuItem != null)
                {
                    _關於ToolStripMenuItem.Click -= obj;
                }

                _關於ToolStripMenuItem = value;
                if (_關於ToolStripMenuItem != null)
                {
                    _關於ToolStripMenuItem.Click += obj;
                }
            }
        }


        /// <summary>
        /// Backing field for the combo box; its setter subscribes SelectedIndexChanged rather than
        /// TextChanged.
        /// </summary>
        private ComboBox _ComboBoxPROD_Kind;
        internal virtual ComboBox ComboBoxPROD_Kind
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _ComboBoxPROD_Kind;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // SelectedIndexChanged is raised whenever the selected index changes, including
                // when code sets SelectedIndex, so assignments from code also reach the handler.
                EventHandler obj = ComboBoxPROD_Kind_SelectedIndexChanged;
                if (_ComboBoxPROD_Kind != null)
                {
                    _ComboBoxPROD_Kind.SelectedIndexChanged -= obj;
                }

                _ComboBoxPROD_Kind = value;
                if (_ComboBoxPROD_Kind != null)
                {
                    _ComboBoxPROD_Kind.SelectedIndexChanged += obj;
                }
            }
        }

        /// <summary>
        /// Backing field; this box has its own TextChanged handler, separate from the combo box
        /// handler above.
        /// </summary>
        private TextBox _TextBoxPROD_Kind;
        internal virtual TextBox TextBoxPROD_Kind
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TextBoxPROD_Kind;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same detach-then-attach rule; a second assignment of the same box still leaves
                // one subscription.
                EventHandler obj = TextBoxPROD_Kind_TextChanged;
                if (_TextBoxPROD_Kind != null)
                {
                    _TextBoxPROD_Kind.TextChanged -= obj;
                }

                _TextBoxPROD_Kind = value;
                if (_TextBoxPROD_Kind != null)
                {
                    _TextBoxPROD_Kind.TextChanged += obj;
                }
            }
        }

        /// <summary>
        /// Backing field; TextChanged on this box is wired through the setter below.
        /// </summary>
        private TextBox _TextBoxREPORT_L;
        internal virtual TextBox TextBoxREPORT_L
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TextBoxREPORT_L;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Handler is the form method named after this box; it runs for every text change,
                // including ones made by code.
                EventHandler obj = TextBoxREPORT_L_TextChanged;
                if (_TextBoxREPORT_L != null)
                {
                    _TextBoxREPORT_L.TextChanged -= obj;
                }

                _TextBoxREPORT_L = value;
                if (_TextBoxREPORT_L != null)
                {
                    _TextBoxREPORT_L.TextChanged += obj;
                }
            }
        }

        /// <summary>
        /// Backing field; TextChanged wiring follows the same pattern as the other text boxes.
        /// </summary>
        private TextBox _TextBoxCERT_T;
        internal virtual TextBox TextBoxCERT_T
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TextBoxCERT_T;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = TextBoxCERT_T_TextChanged;
                if (_TextBoxCERT_T != null)
                {
                    _TextBoxCERT_T.TextChanged -= obj;
                }

                // Stored after the detach, so a replaced box stops calling the handler.
                _TextBoxCERT_T = value;
                if (_TextBoxCERT_T != null)
                {
                    _TextBoxCERT_T.TextChanged += obj;
                }
            }
        }

        /// <summary>
        /// Further grid column references, stored without handlers like the earlier columns.
        /// </summary>
        internal virtual DataGridViewTextBoxColumn CASECHANGE_S { get; set; }
        internal virtual DataGridViewTextBoxColumn CASECHANGE_C { get; set; }
        internal virtual DataGridViewTextBoxColumn CASECHANGE_B { get; set; }
        internal virtual DataGridViewTextBoxColumn CASECHANGE_A { get; set; }
        internal virtual DataGridViewTextBoxColumn CASECHANGE_UNID { get; set; }
        internal virtual DataGridViewTextBoxColumn Agent_Serial { get; set; }
        internal virtual DataGridViewTextBoxColumn Agent_UNID { get; set; }
        /// <summary>
        /// Label84 is stored only; nothing here reacts to it.
        /// </summary>
        internal virtual Label Label84 { get; set; }
        /// <summary>
        /// Save dialog stored only; no event such as FileOk is subscribed through this property.
        /// </summary>
        internal virtual SaveFileDialog SaveFileDialog1 { get; set; }

        /// <summary>
        /// MaskedTextBox raises TextChanged as the mask is applied and edited; under Mono the text
        /// still has its prompt characters then, so the handler takes a date once the mask is completed.
        /// </summary>
        private MaskedTextBox _MaskedTextBoxFACTORY_DATA_FACTORY_C1;
        /// <summary>
        /// Wrapping this masked box means assigning it subscribes TextChanged, under the same form
        /// lock as the other setters.
        /// </summary>
        internal virtual MaskedTextBox MaskedTextBoxFACTORY_DATA_FACTORY_C1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _MaskedTextBoxFACTORY_DATA_FACTORY_C1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Only TextChanged is subscribed; other MaskedTextBox events such as
                // MaskInputRejected reach no handler through this setter.
                EventHandler obj = MaskedTextBoxFACTORY_DATA_FACTORY_C1_TextChanged;
                if (_MaskedTextBoxFACTORY_DATA_FACTORY_C1 != null)
                {
                    _MaskedTextBoxFACTORY_DATA_FACTORY_C1.TextChanged -= obj;
                }

                // Stored between detach and attach, so the handler is never attached to two boxes
                // at once.
                _MaskedTextBoxFACTORY_DATA_FACTORY_C1 = value;
                if (_MaskedTextBoxFACTORY_DATA_FACTORY_C1 != null)
                {
                    _MaskedTextBoxFACTORY_DATA_FACTORY_C1.TextChanged += obj;
                }
            }
        }

        /// <summary>
        /// Certificate expiry entry uses a mask; its handler runs on every change, so it parses the
        /// text only once the mask is completed.
        /// </summary>
        private MaskedTextBox _MaskedTextBoxCERT_E;
        /// <summary>
        /// Second masked box, wired the same way as the one above.
        /// </summary>
        internal virtual MaskedTextBox MaskedTextBoxCERT_E
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _MaskedTextBoxCERT_E;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Handler named after this box; the same delegate-equality rule lets -= remove an
                // earlier subscription.
                EventHandler obj = MaskedTextBoxCERT_E_TextChanged;
                if (_MaskedTextBoxCERT_E != null)
                {
                    _MaskedTextBoxCERT_E.TextChanged -= obj;
                }

                // Assigning null here only detaches the previous box.
                _MaskedTextBoxCERT_E = value;
                if (_MaskedTextBoxCERT_E != null)
                {
                    // Attached last, after the field holds the new box, so the field and the
                    // subscription always refer to the same control.
                    _MaskedTextBoxCERT_E.TextChanged += obj;
                }
            }
        }
    }
}
