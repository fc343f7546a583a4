using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32.SafeHandles;
using _022121_13_R01_04.My;

namespace _022121_13_R01_04
{
    internal static partial class Functions
    {
        // The meter is a USB HID device, reached through the same Win32 calls as the Visual
        // Basic programs of the suite use (015 Functions.vb).
        private const int DIGCF_PRESENT = 2;
        private const int DIGCF_DEVICEINTERFACE = 0x10;
        private const int FILE_FLAG_OVERLAPPED = 0x40000000;
        private const int FILE_SHARE_READ = 1;
        private const int FILE_SHARE_WRITE = 2;
        private const uint GENERIC_READ = 0x80000000;
        private const uint GENERIC_WRITE = 0x40000000;
        private const int OPEN_EXISTING = 3;
        private const int WAIT_OBJECT_0 = 0;

        private static SafeFileHandle hidHandle;
        private static SafeFileHandle readHandle;
        private static SafeFileHandle writeHandle;
        private static HIDP_CAPS Capabilities;

        internal struct HIDP_CAPS
        {
            internal short Usage;
            internal short UsagePage;
            internal short InputReportByteLength;
            internal short OutputReportByteLength;
            internal short FeatureReportByteLength;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 17)] internal short[] Reserved;
            internal short NumberLinkCollectionNodes;
            internal short NumberInputButtonCaps;
            internal short NumberInputValueCaps;
            internal short NumberInputDataIndices;
            internal short NumberOutputButtonCaps;
            internal short NumberOutputValueCaps;
            internal short NumberOutputDataIndices;
            internal short NumberFeatureButtonCaps;
            internal short NumberFeatureValueCaps;
            internal short NumberFeatureDataIndices;
        }

        internal struct SP_DEVICE_INTERFACE_DATA
        {
            internal int cbSize;
            internal Guid InterfaceClassGuid;
            internal int Flags;
            internal IntPtr Reserved;
        }

        [DllImport("hid.dll")]
        private static extern void HidD_GetHidGuid(ref Guid HidGuid);

        [DllImport("hid.dll")]
        private static extern bool HidD_GetPreparsedData(SafeFileHandle HidDeviceObject, ref IntPtr PreparsedData);

        [DllImport("hid.dll")]
        private static extern int HidP_GetCaps(IntPtr PreparsedData, ref HIDP_CAPS Capabilities);

        [DllImport("hid.dll")]
        private static extern bool HidD_FreePreparsedData(IntPtr PreparsedData);

        [DllImport("kernel32.dll", CharSet = CharSet.Auto)]
        private static extern SafeFileHandle CreateFile(string lpFileName, uint dwDesiredAccess, int dwShareMode, IntPtr lpSecurityAttributes, int dwCreationDisposition, int dwFlagsAndAttributes, int hTemplateFile);

        [DllImport("kernel32.dll")]
        private static extern int CancelIo(SafeFileHandle hFile);

        [DllImport("kernel32.dll")]
        private static extern bool WriteFile(SafeFileHandle hFile, byte[] lpBuffer, int nNumberOfBytesToWrite, ref int lpNumberOfBytesWritten, IntPtr lpOverlapped);

        [DllImport("kernel32.dll", CharSet = CharSet.Auto)]
        private static extern IntPtr CreateEvent(IntPtr SecurityAttributes, bool bManualReset, bool bInitialState, string lpName);

        [DllImport("kernel32.dll")]
        private static extern bool ReadFile(SafeFileHandle hFile, IntPtr lpBuffer, int nNumberOfBytesToRead, ref int lpNumberOfBytesRead, IntPtr lpOverlapped);

        [DllImport("kernel32.dll")]
        private static extern bool CloseHandle(IntPtr hObject);

        [DllImport("kernel32.dll")]
        private static extern int WaitForSingleObject(IntPtr hHandle, int dwMilliseconds);

        [DllImport("kernel32.dll", CharSet = CharSet.Auto)]
        private static extern bool GetOverlappedResult(SafeFileHandle hFile, IntPtr lpOverlapped, ref int lpNumberOfBytesTransferred, bool bWait);

        [DllImport("setupapi.dll", CharSet = CharSet.Auto)]
        private static extern IntPtr SetupDiGetClassDevs(ref Guid ClassGuid, IntPtr Enumerator, IntPtr hwndParent, int Flags);

        [DllImport("setupapi.dll")]
        private static extern bool SetupDiEnumDeviceInterfaces(IntPtr DeviceInfoSet, IntPtr DeviceInfoData, ref Guid InterfaceClassGuid, int MemberIndex, ref SP_DEVICE_INTERFACE_DATA DeviceInterfaceData);

        [DllImport("setupapi.dll", CharSet = CharSet.Auto)]
        private static extern bool SetupDiGetDeviceInterfaceDetail(IntPtr DeviceInfoSet, ref SP_DEVICE_INTERFACE_DATA DeviceInterfaceData, IntPtr DeviceInterfaceDetailData, int DeviceInterfaceDetailDataSize, ref int RequiredSize, IntPtr DeviceInfoData);

        [DllImport("setupapi.dll")]
        private static extern int SetupDiDestroyDeviceInfoList(IntPtr DeviceInfoSet);

        /// <summary>
        /// Looks for the meter named by Form1.ApmDevicePathName among the HID devices attached, and
        /// identifies it when it is there.
        /// </summary>
        public static void RegisterMyApm()
        {
            Form1.ApmDeviceDetected = false;
            MyProject.Forms.Form1.ToolStripStatusLabel2.Text = "Disconnected";
            Guid hidGuid = Guid.Empty;
            HidD_GetHidGuid(ref hidGuid);
            IntPtr deviceInfoSet = SetupDiGetClassDevs(ref hidGuid, IntPtr.Zero, IntPtr.Zero, DIGCF_PRESENT | DIGCF_DEVICEINTERFACE);
            var deviceInterfaceData = new SP_DEVICE_INTERFACE_DATA();
            deviceInterfaceData.cbSize = Marshal.SizeOf(deviceInterfaceData);
            for (int memberIndex = 0; SetupDiEnumDeviceInterfaces(deviceInfoSet, IntPtr.Zero, ref hidGuid, memberIndex, ref deviceInterfaceData); memberIndex++)
            {
                // The first call gives the size of the detail structure, the second fills it: cbSize,
                // then the device path.
                int requiredSize = 0;
                SetupDiGetDeviceInterfaceDetail(deviceInfoSet, ref deviceInterfaceData, IntPtr.Zero, 0, ref requiredSize, IntPtr.Zero);
                IntPtr detailDataBuffer = Marshal.AllocHGlobal(requiredSize);
                Marshal.WriteInt32(detailDataBuffer, IntPtr.Size == 4 ? 4 + Marshal.SystemDefaultCharSize : 8);
                SetupDiGetDeviceInterfaceDetail(deviceInfoSet, ref deviceInterfaceData, detailDataBuffer, requiredSize, ref requiredSize, IntPtr.Zero);
                string ApmDeviceCurrentPathName = Marshal.PtrToStringAuto(new IntPtr(detailDataBuffer.ToInt64() + 4));
                Marshal.FreeHGlobal(detailDataBuffer);
                if (Form1.ApmDevicePathName == ApmDeviceCurrentPathName)
                {
                    Form1.ApmDeviceDetected = true;
                    GetApmInfo();
                }
            }
            SetupDiDestroyDeviceInfoList(deviceInfoSet);
            if (Form1.ApmDeviceDetected)
                MyProject.Forms.Form1.ToolStripStatusLabel2.Text = "Connected";
        }

        /// <summary>
        /// Unlocks the meter, then asks its manufacturer, product and firmware names.
        /// </summary>
        public static void GetApmInfo()
        {
            var Buff1 = new byte[65];
            string WriteTemp = "DORDERIA TECHNOLOGIES";
            Encoding.ASCII.GetBytes(WriteTemp, 0, WriteTemp.Length, Buff1, 0);
            byte[] Buff2 = UsbDataIO(0x19, (byte)WriteTemp.Length, Buff1);

            Buff2 = UsbDataIO(0x11, 0, Buff1);
            if (Buff2 == null)
            {
                Interaction.MsgBox(Form1.BrandProdCodeName + " Communications Error", MsgBoxStyle.Exclamation, "Error");
                Form1.ApmDeviceDetected = false;
                return;
            }
            // Each reply holds its text's length in byte 2 and the text from byte 3.
            if (Buff2.Length > 3 && Buff2[2] > 0)
                Form1.ApmDeviceManufacturer = Encoding.ASCII.GetString(Buff2, 3, Buff2[2]);

            Buff2 = UsbDataIO(0x12, 0, Buff1);
            if (Buff2.Length > 3 && Buff2[2] > 2)
                Form1.ApmDeviceProductName = Encoding.ASCII.GetString(Buff2, 3, Buff2[2]);

            Buff2 = UsbDataIO(0x1A, 0, Buff1);
            if (Buff2.Length > 3 && Buff2[2] > 2)
                Form1.ApmDeviceProductFirmware = Encoding.ASCII.GetString(Buff2, 3, Buff2[2]);
        }

        /// <summary>
        /// Sends one command report (0, ApmCmd, then ApmOptCnt bytes of ApmOptAry) and returns the
        /// meter's reply report, or null while no meter is detected. The handles are opened on the
        /// first call and kept.
        /// </summary>
        public static byte[] UsbDataIO(byte ApmCmd, byte ApmOptCnt, byte[] ApmOptAry)
        {
            byte[] inputReportBuffer = null;
            if (!Form1.ApmDeviceDetected)
                return inputReportBuffer;

            if (readHandle == null)
            {
                hidHandle = CreateFile(Form1.ApmDevicePathName, 0, FILE_SHARE_READ | FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0);
                if (!hidHandle.IsInvalid)
                {
                    // The report lengths come from the device's capabilities.
                    IntPtr PreparsedData = IntPtr.Zero;
                    HidD_GetPreparsedData(hidHandle, ref PreparsedData);
                    HidP_GetCaps(PreparsedData, ref Capabilities);
                    if (PreparsedData != IntPtr.Zero)
                        HidD_FreePreparsedData(PreparsedData);
                    readHandle = CreateFile(Form1.ApmDevicePathName, GENERIC_READ, FILE_SHARE_READ | FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0);
                    if (!readHandle.IsInvalid)
                        writeHandle = CreateFile(Form1.ApmDevicePathName, GENERIC_WRITE, FILE_SHARE_READ | FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0);
                }
            }

            if (readHandle != null && writeHandle != null && !readHandle.IsInvalid && !writeHandle.IsInvalid
                && Capabilities.OutputReportByteLength > 0 && Capabilities.InputReportByteLength > 0)
            {
                var outputReportBuffer = new byte[Capabilities.OutputReportByteLength];
                inputReportBuffer = new byte[Capabilities.InputReportByteLength];
                outputReportBuffer[1] = ApmCmd;
                for (int LP3 = 0; LP3 < ApmOptCnt; LP3++)
                    outputReportBuffer[LP3 + 2] = ApmOptAry[LP3];

                int numberOfBytesWritten = 0;
                if (!WriteFile(writeHandle, outputReportBuffer, outputReportBuffer.Length, ref numberOfBytesWritten, IntPtr.Zero))
                    writeHandle.Close();

                // The reply is read overlapped: the event tells when it has come.
                var hidOverlapped = new NativeOverlapped();
                IntPtr eventObject = CreateEvent(IntPtr.Zero, false, false, string.Empty);
                hidOverlapped.EventHandle = eventObject;
                IntPtr unmanagedInputBuffer = Marshal.AllocHGlobal(inputReportBuffer.Length);
                IntPtr unmanagedOverlapped = Marshal.AllocHGlobal(Marshal.SizeOf(hidOverlapped));
                Marshal.StructureToPtr(hidOverlapped, unmanagedOverlapped, false);
                int numberOfBytesRead = 0;
                bool result = ReadFile(readHandle, unmanagedInputBuffer, inputReportBuffer.Length, ref numberOfBytesRead, unmanagedOverlapped);
                if (!result)
                {
                    if (WaitForSingleObject(eventObject, 3000) == WAIT_OBJECT_0)
                    {
                        result = true;
                        GetOverlappedResult(readHandle, unmanagedOverlapped, ref numberOfBytesRead, false);
                    }
                    else
                    {
                        // No reply within 3 seconds, or an error: the read ends and the meter
                        // counts as gone.
                        CancelIo(readHandle);
                        GetOverlappedResult(readHandle, unmanagedOverlapped, ref numberOfBytesRead, true);
                        hidHandle.Close();
                        readHandle.Close();
                        writeHandle.Close();
                        Form1.ApmDeviceDetected = false;
                        MyProject.Forms.Form1.ToolStripStatusLabel2.Text = "Disconnected";
                    }
                }
                if (result)
                    Marshal.Copy(unmanagedInputBuffer, inputReportBuffer, 0, numberOfBytesRead);
                Marshal.FreeHGlobal(unmanagedOverlapped);
                Marshal.FreeHGlobal(unmanagedInputBuffer);
                CloseHandle(eventObject);
            }
            return inputReportBuffer;
        }

        /// <summary>
        /// Reads a number from text, giving 0 for empty or unreadable text.
        /// </summary>
        public static double CDbl_Chk(string S)
        {
            if (S == "")
                S = "0";
            if (Math.Abs(Conversion.Val(S)) < 1.0E-20)
                S = "0";
            try
            {
                return Conversions.ToDouble(S);
            }
            catch (Exception)
            {
                return 0;
            }
        }

        /// <summary>
        /// Shows the values of the alarm level, intensity and peak track bars in their labels.
        /// </summary>
        public static void UpdateScrollBarValues()
        {
            // The alarm level bars count tenths of a percent.
            MyProject.Forms.Form1.Lab_Alm_1_T_V_H_Value.Text = Strings.Format(MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Value / 10.0, "") + "%";
            MyProject.Forms.Form1.Lab_Alm_2_T_V_H_Value.Text = Strings.Format(MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Value / 10.0, "") + "%";
            MyProject.Forms.Form1.Lab_Disp_LED_Intensity.Text = Strings.Format(MyProject.Forms.Form1.Track_Disp_LED_Intensity.Value, "") + "%";
            MyProject.Forms.Form1.Lab_Alm_1_A_LED_Intensity.Text = Strings.Format(MyProject.Forms.Form1.Track_Alm_1_A_LED_Intensity.Value, "") + "%";
            MyProject.Forms.Form1.Lab_Alm_2_A_LED_Intensity.Text = Strings.Format(MyProject.Forms.Form1.Track_Alm_2_A_LED_Intensity.Value, "") + "%";
            MyProject.Forms.Form1.Lab_Resp_Peak.Text = Strings.Format(MyProject.Forms.Form1.Track_Resp_Peak.Value, "");
        }

        /// <summary>
        /// Shows as many rows of the linearisation table as the point count bar says, then
        /// validates the table.
        /// </summary>
        public static void UpdateScrollBar10Values()
        {
            // Rows 0 and 1 always show; row x shows while x is below the number of points.
            for (byte x = 2; x <= 19; x++)
            {
                bool shown = x < MyProject.Forms.Form1.Track_Scale_NoDataPnts.Value;
                ((Control)FormActions.Get_Lin_Lab_Ref(x)).Visible = shown;
                ((Control)FormActions.Get_Lin_In_Ref(x)).Visible = shown;
                ((Control)FormActions.Get_Lin_Out_Ref(x)).Visible = shown;
            }
            ValidateAndShowLinear();
        }

        /// <summary>
        /// The inputs of the rows in use must rise strictly: each one that does not is marked, the
        /// warning shows, and the graph (Panel5) draws only while the table is valid.
        /// </summary>
        public static void ValidateAndShowLinear()
        {
            bool ok_increasing = true;
            for (byte x = 1; x < MyProject.Forms.Form1.Track_Scale_NoDataPnts.Value; x++)
            {
                var box = (TextBox)FormActions.Get_Lin_In_Ref(x);
                if (CDbl_Chk(((TextBox)FormActions.Get_Lin_In_Ref((byte)(x - 1))).Text) >= CDbl_Chk(box.Text))
                {
                    box.BackColor = Color.LightPink;
                    ok_increasing = false;
                }
                else
                {
                    box.BackColor = ((TextBox)FormActions.Get_Lin_In_Ref(0)).BackColor;
                }
            }
            MyProject.Forms.Form1.Label74.Visible = !ok_increasing;
            MyProject.Forms.Form1.Panel5.Invalidate();
        }

        /// <summary>
        /// Asks the meter for its network module's firmware block, as UpDateModBusInformation does:
        /// the check box tells whether it answered, the status shows the firmware it reports.
        /// </summary>
        public static void UpDateBootloaderInformation()
        {
            var tBuf = new byte[65];
            byte[] rBuf = null;
            if (Form1.ApmDeviceDetected)
            {
                tBuf[0] = 255;
                rBuf = UsbDataIO(135, 1, tBuf);
            }
            MyProject.Forms.Form1.CB_Mod_FW_Bootloader.Checked = rBuf != null;
            if (rBuf == null)
                MyProject.Forms.Form1.TB_Mod_FW_Bootloader_Status.Text = "Disconnected";
            else
                MyProject.Forms.Form1.TB_Mod_FW_Bootloader_Status.Text = Strings.Right("000000" + Strings.Format(Conversion.Val(rBuf[8]) + Conversion.Val(rBuf[9]) * 0x100, ""), 6) + "-01-R" + Strings.Right("00" + Strings.Format(Conversion.Val(rBuf[10]), ""), 2);
        }
    }
}
