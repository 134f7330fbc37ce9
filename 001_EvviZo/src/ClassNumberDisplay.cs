/*
 * Talks to a serial display adapter, and also holds a record type and a shell thumbnail helper.
 * ClassNumberDisplay picks port settings from the adapter name, and Init opens the port on first
 * use and hooks the receive handler. LoadNdAdapterHistory sends thirty numbered request frames
 * and, after each one, polls a flag that the receive handler sets when a chunk ends in byte 3.
 * Received bytes pile up in one shared list, which the history loop then walks in 31-byte strides
 * before Finish closes the port. PetRecord is a field holder with a shallow Clone and a Clear.
 * ShellThumbnail goes from the desktop folder to the directory, then to the file, through shell
 * COM interfaces to get a bitmap.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.IO.Ports;
using System.Runtime.InteropServices;
using System.Web.UI;
using System.Windows.Forms;
using w;

namespace EvviZo
{
    public class ClassNumberDisplay
    {
        /// <summary>
        /// Null until Init opens a port, and null again after Finish or a failed Open. Init builds
        /// a port only when this is null, so a later call made while a port exists returns false
        /// and leaves that port as it is.
        /// </summary>
        private SerialPort AloReadCom;
        /// <summary>
        /// The receive handler appends every chunk it reads here, and no shown method clears the
        /// list, so bytes from all requests and from repeated history loads accumulate in one
        /// sequence.
        /// </summary>
        private List<byte> AloReadData;
        /// <summary>
        /// Handshake flag shared between two threads. LoadNdAdapterHistory resets it after each
        /// write and polls it, while the receive handler, raised on the serial port's event thread,
        /// sets it true.
        /// </summary>
        private bool AloAckRec;

        /// <summary>
        /// Assigned once by the static constructor and compared with the adapter name in the
        /// instance constructor to choose the Aloha settings.
        /// </summary>
        public static readonly string ALOHA_NAME;
        /// <summary>
        /// Port settings that Init copies onto the SerialPort; the constructor's defaults are
        /// always overwritten by one of its two branches.
        /// </summary>
        private int NdComSpeed;

        private Parity NdComParity;
        private int NdComBit;
        private StopBits NdComStop;

        private NdType NdAdapterType;
        private string NdCom;
        private string NdAdapter;
        public event ReceiveInCommingEventHandler ReceiveInComming;

        public delegate void ReceiveInCommingEventHandler(object sender, EventArgs e);

        /// <summary>
        /// Only two kinds exist, so any adapter name other than ALOHA_NAME is treated as TA.
        /// </summary>
        public enum NdType
        {
            TA,
            Aloha
        }

        static ClassNumberDisplay()
        {
            ALOHA_NAME = (string)g.kk.bakk();
        }

        /// <summary>
        /// Only stores settings and opens nothing. port_name replaces the default NdCom in both
        /// branches. The Aloha name gets 9600 baud, even parity and 7 data bits, and every other
        /// name gets 115200 baud, odd parity and 8 data bits, with one stop bit in both cases.
        /// </summary>
        public ClassNumberDisplay(string nd_adapter, string port_name)
        {
            AloReadCom = null;
            AloReadData = new List<byte>();
            AloAckRec = false;
            NdAdapter = "";
            NdCom = (string)g.kk.bakj();
            NdComSpeed = 9600;
            NdComParity = Parity.Even;
            NdComBit = 7;
            NdComStop = StopBits.One;
            NdAdapter = nd_adapter;
            // CompareString with TextCompare false is a binary comparison, so a name that differs
            // from ALOHA_NAME only in case or spacing still takes the TA branch.
            if (Operators.CompareString(nd_adapter, ALOHA_NAME, TextCompare: false) == 0)
            {
                NdAdapterType = NdType.Aloha;
                NdCom = port_name;
                NdComSpeed = 9600;
                NdComParity = Parity.Even;
                NdComBit = 7;
                NdComStop = StopBits.One;
            }
            else
            {
                NdAdapterType = NdType.TA;
                NdCom = port_name;
                NdComSpeed = 115200;
                NdComParity = Parity.Odd;
                NdComBit = 8;
                NdComStop = StopBits.One;
            }
        }

        /// <summary>
        /// Failures never reach the caller, because the catch records and clears them, and the
        /// finally always runs Finish. If Init cannot open the port, AloReadCom stays null, so the
        /// first RtsEnable access throws and control goes straight to the catch. If a port already
        /// exists, Init returns false and the loop uses that port.
        /// </summary>
        public void LoadNdAdapterHistory()
        {
            try
            {
                Init();
                List<byte> data = new List<byte>();
                // i runs from 1 to 30 inclusive, and each pass sends one request.
                int i = 1;
                do
                {
                    data.Clear();
                    // The frame has six bytes: 2 and 77, then i as two ASCII digits (48 is '0'),
                    // then 3 and 13. For i = 7 the digits are 48+0 and 48+7, which are '0' and
                    // '7'; for i = 30 they are '3' and '0'.
                    data.Add(2);
                    data.Add(77);
                    data.Add((byte)unchecked(48 + i / 10));
                    data.Add((byte)unchecked(48 + i % 10));
                    data.Add(3);
                    data.Add(13);
                    // RTS is dropped and then raised, with a 50 ms pause after each change, before
                    // every write. DoEvents lets the calling thread's window messages run during
                    // these pauses.
                    AloReadCom.RtsEnable = false;
                    Application.DoEvents();
                    EtcFunction.Sleep(50L);
                    AloReadCom.RtsEnable = true;
                    Application.DoEvents();
                    EtcFunction.Sleep(50L);
                    AloReadCom.Write(data.ToArray(), 0, data.Count);
                    // The loop makes at most ten 100 ms polls, so it waits about one second. j
                    // reaches 10 and the break fires. On a timeout the outer loop simply moves on
                    // to the next i and does not resend.
                    AloAckRec = false;
                    int j = 0;
                    while (!AloAckRec)
                    {
                        EtcFunction.Sleep(100L);
                        j = unchecked(j + 1);
                        if (j > 9)
                        {
                            break;
                        }
                    }
                    i = unchecked(i + 1);
                }
                while (i <= 30);
                // Treats the accumulated bytes as 31-byte records starting at offset 0. For the
                // record at k, bytes k+10 through k+29 (20 bytes) are copied, and byte k+10 is
                // formatted and compared with a stored string. For k = 31 that covers indices 41
                // to 60. A trailing record shorter than 30 bytes makes the indexer throw, which
                // ends the method through the catch and Finish.
                int num = 0;
                int num2 = unchecked(AloReadData.Count - 1);
                for (int k = num; k <= num2; k = unchecked(k + 31))
                {
                    List<byte> list = new List<byte>();
                    int num3 = unchecked(k + 10);
                    int num4 = unchecked(k + 29);
                    for (int l = num3; l <= num4; l = unchecked(l + 1))
                    {
                        list.Add(AloReadData[l]);
                    }
                    byte b = AloReadData[unchecked(k + 10)];
                    if (Operators.CompareString(b.ToString((string)g.kk.acic()), (string)g.kk.baki(), TextCompare: false) == 0)
                    {
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            finally
            {
                Finish();
            }
        }

        // Opens the adapter's port for the main window (MDIParentStart.SetNumberDisplay).
        public void Initialize(Form owner)
        {
            Init();
        }

        /// <summary>
        /// Returns true only when it has just created and opened a new port. It returns false both
        /// when a port already exists and when Open fails. On failure the half-built port is
        /// disposed, the field is reset to null so that a later call can try again, and a message
        /// box names the port. The handlers are attached only after Open succeeds.
        /// </summary>
        private bool Init()
        {
            if (AloReadCom == null)
            {
                AloReadCom = new SerialPort();
                AloReadCom.PortName = NdCom;
                AloReadCom.BaudRate = NdComSpeed;
                AloReadCom.Parity = NdComParity;
                AloReadCom.DataBits = NdComBit;
                AloReadCom.StopBits = NdComStop;
                try
                {
                    AloReadCom.Open();
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    AloReadCom.Dispose();
                    AloReadCom = null;
                    MessageBox.Show((string)Operators.ConcatenateObject(g.kk.bakf(), Operators.ConcatenateObject(NdCom, g.kk.bakg())), (string)g.kk.bakh(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                    return false;
                }
                AloReadCom.DataReceived += AloReadCom_DataReceived;
                AloReadCom.PinChanged += AloReadCom_PinChanged;
                AloReadCom.ErrorReceived += AloReadCom_ErrorReceived;
                return true;
            }
            return false;
        }

        /// <summary>
        /// Closes, disposes and nulls the port only while it is open, which lets Init build a fresh
        /// port on its next call.
        /// </summary>
        private void Finish()
        {
            if (AloReadCom != null && AloReadCom.IsOpen)
            {
                AloReadCom.Close();
                AloReadCom.Dispose();
                AloReadCom = null;
            }
        }

        /// <summary>
        /// Reads whatever bytes are waiting. When the chunk's last byte is 3, it replies with bytes
        /// 6 and 13 and sets AloAckRec, which ends the history loop's current wait. Only the last
        /// byte of each chunk is checked, so a 3 followed by more bytes in the same read does not
        /// count. Every byte is appended to AloReadData, whether or not it triggered a reply.
        /// </summary>
        private void AloReadCom_DataReceived(object sender, SerialDataReceivedEventArgs e)
        {
            // An event still queued when Finish released the port finds the field null and has nothing to read.
            if (AloReadCom == null) return;
            // BytesToRead - 1 + 1 equals BytesToRead. A count of zero gives an empty array, a
            // zero-length Read and no reply.
            byte[] array = new byte[unchecked(AloReadCom.BytesToRead - 1 + 1)];
            AloReadCom.Read(array, 0, array.GetLength(0));
            if (array.Length > 0 && array[unchecked(array.Length - 1)] == 3)
            {
                byte[] array2 = new byte[2]
                {
                6,
                13
                };
                byte[] buffer = array2;
                AloReadCom.Write(buffer, 0, buffer.Length);
                AloAckRec = true;
            }
            AloReadData.AddRange(array);
        }

        private void AloReadCom_ErrorReceived(object sender, SerialErrorReceivedEventArgs e)
        {
        }

        private void AloReadCom_PinChanged(object sender, SerialPinChangedEventArgs e)
        {
        }
    }
}
namespace w
{
    internal partial class PetRecord
    {
        internal string F;
        internal int aam;
        internal string aan;
        internal int w;
        internal string aao;
        internal string aap;
        internal string aaq;
        internal string c;
        internal string g;
        internal int aar;
        internal int aas;
        internal string b;
        internal int aat;
        internal string Q;
        internal string aau;
        internal string W;
        internal decimal aav;
        internal string h;
        internal string e;
        internal string aaw;
        internal string v;
        internal string G;
        internal string H;
        internal string r;
        internal string z;
        internal string q;
        internal string K;
        internal string s;
        internal string d;
        internal string y;
        internal string aax;
        internal string t;
        internal string M;
        internal string E;
        internal string S;
        internal string aay;
        internal string X;
        internal string N;
        internal string A;
        internal string j;
        internal string aaz;
        internal string aba;
        internal string J;
        internal string V;
        internal string D;
        internal string R;
        internal string abb;
        internal string T;
        internal string O;
        internal string L;
        internal string B;
        internal string U;
        internal string abc;
        internal int abd;
        internal string o;
        internal string p;
        internal string Z;
        internal string I;
        internal List<FaceImage> abe;
        /// <summary>
        /// Only some fields get values here; the other string fields start as null until something
        /// assigns them. abe gets its own new list for each instance.
        /// </summary>
        public PetRecord()
        {
            F = "";
            aar = 0;
            aas = 0;
            aat = 0;
            p = "";
            Z = "";
            I = "";
            abe = new List<FaceImage>();
        }

        /// <summary>
        /// MemberwiseClone is shallow, so the copy shares the same abe list. Clearing either record
        /// therefore empties the other record's list as well.
        /// </summary>
        internal PetRecord Clone()
        {
            PetRecord x = (PetRecord)MemberwiseClone();
            return x;
        }

        /// <summary>
        /// Empties the existing abe list rather than replacing it. Fields such as p, Z and I, which
        /// the constructor sets, are not reset here.
        /// </summary>
        internal void Clear()
        {
            aam = 0;
            aan = "";
            w = 0;
            aao = "";
            aap = "";
            aaq = "";
            c = "";
            g = "";
            F = "";
            aar = 0;
            aas = 0;
            b = "";
            aat = 0;
            Q = "";
            aau = "";
            W = "";
            aav = 0m;
            h = "";
            e = "";
            aaw = "";
            v = "";
            G = "";
            H = "";
            r = "";
            z = "";
            q = "";
            s = "";
            d = "";
            y = "";
            aax = "";
            t = "";
            M = "";
            K = "";
            U = "";
            abc = "";
            o = "";
            abe.Clear();
        }
    }

    /// <summary>
    /// Holds the shell COM declarations and one method that asks the shell for a thumbnail bitmap
    /// of a file at a requested size.
    /// </summary>
    internal class ShellThumbnail : Page
    {
        /// <summary>
        /// Marshalled in sequential field order, and the 520-byte by-value array is stored inline,
        /// which fixes the struct's size for GetDisplayNameOf.
        /// </summary>
        [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi)]
        public struct STRRET_CSTR
        {
            public int uType;

            [MarshalAs(UnmanagedType.LPWStr)]
            public string pOleStr;

            public int uOffset;

            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 520)]
            public byte[] strName;
        }


        [StructLayout(LayoutKind.Sequential)]
        public struct SIZE
        {
            public int cx;

            public int cy;
        }

        /// <summary>
        /// Each value is a single bit, so the flags combine with OR and are passed to GetLocation
        /// as an int.
        /// </summary>
        public enum IEIFLAG
        {
            ASYNC = 1,
            CACHE = 2,
            ASPECT = 4,
            OFFLINE = 8,
            GLEAM = 0x10,
            SCREEN = 0x20,
            ORIGSIZE = 0x40,
            NOSTAMP = 0x80,
            NOBORDER = 0x100,
            QUSALITY = 0x200
        }

        /// <summary>
        /// Because the interface derives only from IUnknown, the methods must appear in the native
        /// vtable order; reordering them would call the wrong slot.
        /// </summary>
        [ComImport]
        [Guid("BB2E617C-0920-11d1-9A0B-00C04FC2D6C1")]
        [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
        public interface IExtractImage
        {
            [PreserveSig]
            void GetLocation([In][Out] nint pszPathBuffer, int cch, ref int pdwPriority, ref SIZE prgSize, int dwRecClrDepth, ref int pdwFlags);

            [PreserveSig]
            void Extract([In][Out] ref nint phBmpThumbnail);
        }


        /// <summary>
        /// The same vtable-order rule applies. Methods without PreserveSig turn a failing HRESULT
        /// into an exception, which GetThumbnailImage's outer catch turns into a null result.
        /// </summary>
        [ComImport]
        [Guid("000214E6-0000-0000-C000-000000000046")]
        [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
        public interface IShellFolder
        {
            void ParseDisplayName([In] nint hWnd, [In] nint pbc, [In] string pszDisplayName, ref int pchEaten, ref nint ppidl, ref int pdwAttributes);

            void EnumObjects([In] nint hwndOwner, [In][MarshalAs(UnmanagedType.U4)] int grfFlags, [Out] out nint ppenumIDList);

            void BindToObject([In] nint pidl, [In] nint pbcReserved, ref Guid riid, ref IShellFolder ppvOut);

            void BindToStorage([In] nint pidl, [In] nint pbcReserved, ref Guid riid, [Out] nint ppvObj);

            [PreserveSig]
            int CompareIDs([In] nint lParam, [In] nint pidl1, [In] nint pidl2);

            void CreateViewObject([In] nint hwndOwner, ref Guid riid, object ppvOut);

            void GetAttributesOf([In] int cidl, [In] nint apidl, [In][Out][MarshalAs(UnmanagedType.U4)] ref int rgfInOut);

            void GetUIObjectOf([In] nint hwndOwner, [In] int cidl, [In] ref nint apidl, [In] ref Guid riid, [Out] int prgfInOut, [Out][MarshalAs(UnmanagedType.IUnknown)] out object ppvOut);

            void GetDisplayNameOf([In] nint pidl, [In][MarshalAs(UnmanagedType.U4)] int uFlags, [In][Out] ref STRRET_CSTR lpName);

            void SetNameOf([In] nint hwndOwner, [In] nint pidl, [In][MarshalAs(UnmanagedType.LPWStr)] string lpszName, [In][MarshalAs(UnmanagedType.U4)] int uFlags, ref nint ppidlOut);
        }

        public class shellDll
        {
            /// <summary>
            /// Returns the root shell folder, from which GetThumbnailImage resolves the directory
            /// path.
            /// </summary>
            [DllImport("shell32.dll", CharSet = CharSet.Auto)]
            public static extern int SHGetDesktopFolder(out IShellFolder ppshf);
        }


        /// <summary>
        /// Used both as the byte count for AllocHGlobal and as the buffer length passed to
        /// GetLocation; the constructor sets it to 260.
        /// </summary>
        private int maxImgLength;

        [DllImport("gdi32.dll")]
        private static extern bool DeleteObject(IntPtr hObject);

        /// <summary>
        /// Splits the path into directory and file name. It resolves the directory from the desktop
        /// folder and binds to it as a folder, then resolves the file name inside it and asks that
        /// item for an image extractor. Width and height travel in SIZE. The method returns null
        /// when Extract yields no bitmap or when any step throws.
        /// </summary>
        public Image GetThumbnailImage(string fullPath, Size sizepic)
        {
            Image result;
            try
            {
                IShellFolder ppshf = null;
                IShellFolder ppv = null;
                IExtractImage extractImage = null;
                IntPtr ppidl = default;
                IntPtr ptr2 = default;
                IntPtr ptr3 = default;

                // Both interface IDs come from stored strings. riid binds the directory as a
                // folder, and id3 requests the extractor from the file item.
                Guid riid = new Guid((string)g.kk.bakd());
                Guid id3 = new Guid((string)g.kk.bake());
                string pszName = Path.GetDirectoryName(fullPath);
                string fileName = Path.GetFileName(fullPath);
                shellDll.SHGetDesktopFolder(out ppshf);
                int pchEaten = 0;
                int pdwAttributes = 0;
                ppshf.ParseDisplayName(IntPtr.Zero, IntPtr.Zero, pszName, ref pchEaten, ref ppidl, ref pdwAttributes);
                ppshf.BindToObject(ppidl, IntPtr.Zero, ref riid, ref ppv);
                int pcchEaten = 0;
                pdwAttributes = 0;
                ppv.ParseDisplayName(IntPtr.Zero, IntPtr.Zero, fileName, ref pcchEaten, ref ptr2, ref pdwAttributes);
                // cidl is 1, so ptr2 is passed by reference as a one-element array of item IDs.
                ppv.GetUIObjectOf(IntPtr.Zero, 1, ref ptr2, ref id3, 0, out var ppvOut);
                extractImage = (IExtractImage)ppvOut;
                SIZE prgSize = default;
                prgSize.cx = sizepic.Width;
                prgSize.cy = sizepic.Height;
                // ASPECT | SCREEN is 4 | 0x20, which is 0x24 (36), and GetLocation receives this
                // value through pdwFlags.
                IEIFLAG iEIFLAG = IEIFLAG.ASPECT | IEIFLAG.SCREEN;
                IntPtr phBmpThumbnail = default;
                ptr3 = Marshal.AllocHGlobal(maxImgLength);
                int pdwPriority = 0;
                int pdwFlags = (int)iEIFLAG;
                // GetLocation is given the size, the flags and a colour depth of 32 before Extract
                // is asked for the bitmap handle.
                extractImage.GetLocation(ptr3, maxImgLength, ref pdwPriority, ref prgSize, 32, ref pdwFlags);
                extractImage.Extract(ref phBmpThumbnail);
                Image image;
                if (!phBmpThumbnail.Equals(IntPtr.Zero))
                {
                    // The GDI+ image is cloned so the returned Image does not depend on the
                    // HBITMAP. The shell bitmap handle is then deleted and the local variable is
                    // zeroed.
                    Image image2 = Image.FromHbitmap(phBmpThumbnail);
                    try
                    {
                        image = (Image)image2.Clone();
                        image2.Dispose();
                    }
                    finally
                    {
                        if (image2 != null)
                        {
                            ((IDisposable)image2).Dispose();
                        }
                    }
                    DeleteObject(phBmpThumbnail);
                    phBmpThumbnail = (IntPtr)0;
                }
                else
                {
                    image = null;
                }
                // Each release step has its own try, so a failure in one does not skip the ones
                // after it, and any error there is recorded and cleared.
                try
                {
                    Marshal.FreeHGlobal(ptr3);
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    ProjectData.ClearProjectError();
                }
                try
                {
                    // ppidl and ptr2 are item ID lists that ParseDisplayName filled in, and they
                    // are freed with the COM task allocator.
                    Marshal.FreeCoTaskMem(ppidl);
                }
                catch (Exception ex3)
                {
                    ProjectData.SetProjectError(ex3);
                    Exception ex4 = ex3;
                    ProjectData.ClearProjectError();
                }
                try
                {
                    Marshal.FreeCoTaskMem(ptr2);
                }
                catch (Exception ex5)
                {
                    ProjectData.SetProjectError(ex5);
                    Exception ex6 = ex5;
                    ProjectData.ClearProjectError();
                }
                try
                {
                    // The three shell objects are released last, after the memory they handed out
                    // has been freed.
                    Marshal.ReleaseComObject(extractImage);
                }
                catch (Exception ex7)
                {
                    ProjectData.SetProjectError(ex7);
                    Exception ex8 = ex7;
                    ProjectData.ClearProjectError();
                }
                try
                {
                    Marshal.ReleaseComObject(ppv);
                }
                catch (Exception ex9)
                {
                    ProjectData.SetProjectError(ex9);
                    Exception ex10 = ex9;
                    ProjectData.ClearProjectError();
                }
                try
                {
                    Marshal.ReleaseComObject(ppshf);
                }
                catch (Exception ex11)
                {
                    ProjectData.SetProjectError(ex11);
                    Exception ex12 = ex11;
                    ProjectData.ClearProjectError();
                }
                result = image;
            }
            catch (Exception ex13)
            {
                ProjectData.SetProjectError(ex13);
                Exception ex14 = ex13;
                result = null;
                ProjectData.ClearProjectError();
            }
            return result;
        }

        public ShellThumbnail()
        {
            maxImgLength = 260;
        }
    }
}
