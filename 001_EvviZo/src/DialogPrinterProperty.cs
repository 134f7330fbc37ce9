/*
 * Shows a dialog for one printer, built from a printer name, a registered name and a flag for
 * showing a warning. Its control properties wire the printer combo box's SelectedIndexChanged and
 * the Click handlers of the property, OK and open-printers buttons as InitializeComponent assigns
 * them. GetDEVMODE reads a layout file's bytes into unmanaged memory, trying a path built from a
 * printer-set key first and a shared path built from the registered name second, and keeps a
 * managed copy in devModeBuffer. GetPointer does the same copy for a byte array already in hand.
 * Both return IntPtr.Zero when nothing can be loaded, and any block they return comes from
 * Marshal.AllocHGlobal.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing.Printing;
using System.IO;
using System.Management;
using System.Resources;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogPrinterProperty : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// Designer component container, released in Dispose only when disposing is true.
        /// </summary>
        private IContainer components;

        /// <summary>
        /// Backing field for cbbx_printer; the attribute records that code reaches it through that
        /// property.
        /// </summary>
        [AccessedThroughProperty("cbbx_printer")]
        private ComboBox _cbbx_printer;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("lbl_paper_source")]
        private Label _lbl_paper_source;

        [AccessedThroughProperty("lbl_paper_size")]
        private Label _lbl_paper_size;

        [AccessedThroughProperty("lbl_orientation")]
        private Label _lbl_orientation;

        [AccessedThroughProperty("lbl_paper_size_name")]
        private Label _lbl_paper_size_name;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("Label4")]
        private Label _Label4;

        [AccessedThroughProperty("btn_prt_property")]
        private Button _btn_prt_property;

        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;

        [AccessedThroughProperty("lbl_warn")]
        private Label _lbl_warn;

        [AccessedThroughProperty("Label3")]
        private Label _Label3;

        [AccessedThroughProperty("lbl_msg_prtset_load")]
        private Label _lbl_msg_prtset_load;

        [AccessedThroughProperty("btn_open_printers")]
        private Button _btn_open_printers;

        [AccessedThroughProperty("Label5")]
        private Label _Label5;

        [AccessedThroughProperty("gbx_warn")]
        private GroupBox _gbx_warn;

        [AccessedThroughProperty("Label6")]
        private Label _Label6;

        /// <summary>
        /// Printer name from the constructor; an empty string until the constructor assigns it
        /// after InitializeComponent.
        /// </summary>
        private string printerName;

        /// <summary>
        /// Registered name from the constructor; GetDEVMODE uses it, not its printerSetKey
        /// argument, to build the shared fallback path.
        /// </summary>
        private string registeredName;

        /// <summary>
        /// Internal, so other code in the assembly can read or replace the print document.
        /// </summary>
        internal PrintDocument printDocument;

        /// <summary>
        /// Managed copy of the last bytes GetDEVMODE loaded; left unchanged when no file is found
        /// or the read fails.
        /// </summary>
        private byte[] devModeBuffer;

        /// <summary>
        /// Starts false.
        /// </summary>
        private bool stateFlag;

        /// <summary>
        /// Starts as an empty string.
        /// </summary>
        private string stateText;

        /// <summary>
        /// Set from the constructor's is_disp_warn after InitializeComponent.
        /// </summary>
        private bool isDispWarn;

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // A finalizer call (disposing false) leaves managed components untouched.
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                // Runs in finally so the base form is disposed even if releasing components
                // throws.
                base.Dispose(disposing);
            }
        }

        internal virtual ComboBox cbbx_printer
        {
            get
            {
                ComboBox result = this._cbbx_printer;
                return result;
            }

            // Synchronized locks the form instance while the setter runs, serializing assignments.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Unhooks the old combo box before hooking the new one, so only the current box
                // raises cbbx_printer_SelectedIndexChanged, and only once per change.
                EventHandler value2 = new EventHandler(this.cbbx_printer_SelectedIndexChanged);
                ComboBox combobox = this._cbbx_printer;
                if (combobox != null)
                {
                    combobox.SelectedIndexChanged -= value2;
                }
                this._cbbx_printer = value;
                combobox = this._cbbx_printer;
                if (combobox != null)
                {
                    combobox.SelectedIndexChanged += value2;
                }
            }
        }

        internal virtual Panel Panel1
        {
            get
            {
                Panel result = this._Panel1;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel1 = value;
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                Button result = this._btn_cancel;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This setter attaches no handler; the cancel button is only stored.
                this._btn_cancel = value;
            }
        }

        internal virtual Label lbl_paper_source
        {
            get
            {
                Label result = this._lbl_paper_source;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_paper_source = value;
            }
        }

        internal virtual Label lbl_paper_size
        {
            get
            {
                Label result = this._lbl_paper_size;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_paper_size = value;
            }
        }

        internal virtual Label lbl_orientation
        {
            get
            {
                Label result = this._lbl_orientation;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_orientation = value;
            }
        }

        internal virtual Label lbl_paper_size_name
        {
            get
            {
                Label result = this._lbl_paper_size_name;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_paper_size_name = value;
            }
        }

        internal virtual Label Label1
        {
            get
            {
                Label result = this._Label1;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }

        internal virtual Label Label2
        {
            get
            {
                Label result = this._Label2;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label2 = value;
            }
        }

        internal virtual Label Label4
        {
            get
            {
                Label result = this._Label4;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label4 = value;
            }
        }

        internal virtual Button btn_prt_property
        {
            get
            {
                Button result = this._btn_prt_property;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // As in the other setters, btn_prt_property_Click follows the button across
                // reassignment, and assigning null only detaches it.
                EventHandler value2 = new EventHandler(this.btn_prt_property_Click);
                Button button = this._btn_prt_property;
                if (button != null)
                {
                    button.Click -= value2;
                }
                this._btn_prt_property = value;
                button = this._btn_prt_property;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        internal virtual Button btn_ok
        {
            get
            {
                Button result = this._btn_ok;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_ok_Click is moved from the old OK button to the new one, so it never runs
                // twice for one click.
                EventHandler value2 = new EventHandler(this.btn_ok_Click);
                Button button = this._btn_ok;
                if (button != null)
                {
                    button.Click -= value2;
                }
                this._btn_ok = value;
                button = this._btn_ok;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        internal virtual Label lbl_warn
        {
            get
            {
                Label result = this._lbl_warn;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_warn = value;
            }
        }

        internal virtual Label Label3
        {
            get
            {
                Label result = this._Label3;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label3 = value;
            }
        }

        internal virtual Label lbl_msg_prtset_load
        {
            get
            {
                Label result = this._lbl_msg_prtset_load;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_msg_prtset_load = value;
            }
        }

        internal virtual Button btn_open_printers
        {
            get
            {
                Button result = this._btn_open_printers;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_open_printers_Click is attached only to whichever button is current.
                EventHandler value2 = new EventHandler(this.btn_open_printers_Click);
                Button button = this._btn_open_printers;
                if (button != null)
                {
                    button.Click -= value2;
                }
                this._btn_open_printers = value;
                button = this._btn_open_printers;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        internal virtual Label Label5
        {
            get
            {
                Label result = this._Label5;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label5 = value;
            }
        }

        internal virtual GroupBox gbx_warn
        {
            get
            {
                GroupBox result = this._gbx_warn;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._gbx_warn = value;
            }
        }

        internal virtual Label Label6
        {
            get
            {
                Label result = this._Label6;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label6 = value;
            }
        }

        public DialogPrinterProperty(string prt_name, string reg_name, bool is_disp_warn)
        {
            // Load and Shown handlers are hooked before any control is created.
            base.Load += new EventHandler(this.DialogPrinterProperty_Load);
            base.Shown += new EventHandler(this.DialogPrinterProperty_Shown);
            // Defaults are set before InitializeComponent and replaced by the arguments only after
            // it, so code run during InitializeComponent sees empty names and a false warning
            // flag.
            this.printerName = "";
            this.registeredName = "";
            this.devModeBuffer = null;
            this.stateFlag = false;
            this.stateText = "";
            this.isDispWarn = false;
            this.InitializeComponent();
            this.printerName = prt_name;
            this.registeredName = reg_name;
            this.isDispWarn = is_disp_warn;
        }

        /// <summary>
        /// Returns an AllocHGlobal block holding the file's bytes, or IntPtr.Zero; a non-zero
        /// result must be freed by the caller with Marshal.FreeHGlobal.
        /// </summary>
        private IntPtr GetDEVMODE(string printerName, string printerSetKey)
        {
            string text = global::w.EtcFunction.GetLayoutFilePath(printerName, printerSetKey);
            // The shared path is tried only when the key-specific file is missing; if neither
            // exists, the method returns IntPtr.Zero without touching devModeBuffer.
            if (!File.Exists(text))
            {
                text = global::w.EtcFunction.GetSharedLayoutFilePath(printerName, this.registeredName);
            }
            IntPtr result = IntPtr.Zero;
            if (File.Exists(text))
            {
                try
                {
                    FileStream fileStream = new FileStream(text, FileMode.Open, FileAccess.Read);
                    try
                    {
                        // Length - 1 + 1 is just the file length, so a 220-byte file gives a
                        // 220-byte array; the checked cast throws OverflowException for files over
                        // int.MaxValue bytes, and the catch turns that into IntPtr.Zero.
                        byte[] array = new byte[checked((int)fileStream.Length - 1 + 1)];
                        fileStream.Read(array, 0, checked((int)fileStream.Length));
                        // Unmanaged block sized to the array, filled by the copy on the next line.
                        result = Marshal.AllocHGlobal(array.Length);
                        Marshal.Copy(array, 0, result, array.Length);
                        // Assigned only after both the allocation and the copy succeed.
                        this.devModeBuffer = array;
                    }
                    finally
                    {
                        // Closes the file whether or not the read and copy succeed.
                        if (fileStream != null)
                        {
                            ((IDisposable)fileStream).Dispose();
                        }
                    }
                }
                catch (Exception expr_90)
                {
                    ProjectData.SetProjectError(expr_90);
                    Exception ex = expr_90;
                    // Any failure from opening, reading, allocating or copying yields IntPtr.Zero.
                    result = IntPtr.Zero;
                    ProjectData.ClearProjectError();
                }
                return result;
            }
            return result;
        }

        /// <summary>
        /// Copies buffer into a new AllocHGlobal block and returns its address, which the caller
        /// must free; a null buffer throws inside the try and yields IntPtr.Zero.
        /// </summary>
        private IntPtr GetPointer(byte[] buffer)
        {
            IntPtr result = IntPtr.Zero;
            try
            {
                result = Marshal.AllocHGlobal(buffer.Length);
                Marshal.Copy(buffer, 0, result, buffer.Length);
            }
            catch (Exception expr_1C)
            {
                ProjectData.SetProjectError(expr_1C);
                Exception ex = expr_1C;
                result = IntPtr.Zero;
                ProjectData.ClearProjectError();
            }
            return result;
        }

        private void btn_open_printers_Click(object sender, EventArgs e)
        {
            // Starts an external process with a file name and an argument both taken from g.kk,
            // and returns without waiting for it.
            Process.Start((string)global::g.kk.ahni(), (string)global::g.kk.ahnj());
        }
    }
}
