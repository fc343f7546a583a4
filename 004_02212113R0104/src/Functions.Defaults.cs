/*
 * Converts between doubles and a 4-byte single-precision float layout inside the shared Form1 byte
 * images, fills the working image with a default configuration, and shows the device's current
 * network state in the form. Convert_Double_To_Array and Convert_Array_To_Double use the same byte
 * order, so a value written with one reads back with the other from the same Location and image
 * flag. GoLoadDefaults writes its values into Form1.DevMemImgWorking, through direct byte stores
 * and many Convert_Double_To_Array calls, and also makes Panel5 visible. UpDateModBusInformation
 * runs two UsbDataIO requests in turn and copies fields from each reply into controls on the
 * default Form1 instance, disabling the group box when the device is absent or a request returns
 * null.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using _022121_13_R01_04.My;

namespace _022121_13_R01_04
{
    internal static partial class Functions
    {
        /// <summary>
        /// Reads four bytes at Location to Location+3 and decodes them as a single-precision float
        /// stored low byte first. The byte at Location+3 holds the sign bit and the top seven
        /// exponent bits, and Location+2 holds the last exponent bit and the top seven mantissa
        /// bits. Cal picks DevCalImage instead of DevMemImgWorking. Example: bytes 00 00 A0 40 from
        /// Location up give exponent 0x40 * 2 + 1 = 129, so 2^(129 - 127) = 4; the mantissa is
        /// 0x200000 / 0x800000 + 1 = 1.25, and the result is 5.0. Location+3 must lie inside the
        /// chosen array.
        /// </summary>
        public static double Convert_Array_To_Double(int Location, bool Cal)
        {
            int i;
            double DecValue;
            double Exponent;
            double Mantissa;
            double Sign;
            byte B_0;
            byte B_1;
            byte B_2;
            byte B_3;


            // B_0 is the most significant byte and comes from the highest address, mirroring the
            // store order in Convert_Double_To_Array.
            if (!Cal)
            {
                B_0 = Form1.DevMemImgWorking[Location + 3];
                B_1 = Form1.DevMemImgWorking[Location + 2];
                B_2 = Form1.DevMemImgWorking[Location + 1];
                B_3 = Form1.DevMemImgWorking[Location];
            }
            else
            {
                B_0 = Form1.DevCalImage[Location + 3];
                B_1 = Form1.DevCalImage[Location + 2];
                B_2 = Form1.DevCalImage[Location + 1];
                B_3 = Form1.DevCalImage[Location];
            }

            // Only the all-zero pattern maps to 0.0; every other pattern is decoded with the
            // implied leading 1 added below.
            if (B_0 == 0 & B_1 == 0 & B_2 == 0 & B_3 == 0)
            {
                DecValue = 0.0;
            }
            else
            {
                if ((B_0 & 0x80) != 0)
                {
                    Sign = -1.0;
                }
                else
                {
                    Sign = 1.0;
                }

                // The 8-bit exponent is split: the seven low bits of B_0 are shifted up one place,
                // and the top bit of B_1 becomes its lowest bit.
                i = (B_0 & 0x7F) * 2;

                if ((B_1 & 0x80) != 0)
                {
                    i += 1;
                }

                // The bias of 127 makes a stored exponent of 127 mean 2^0 = 1, and 128 mean 2.
                Exponent = Math.Pow(2.0, ((i) - 127.0));

                // The 23 mantissa bits are the low seven bits of B_1 followed by all of B_2 and
                // B_3. Dividing by 0x800000 (2^23) gives a fraction in [0, 1) before the leading 1
                // is added.
                i = (B_1 & 0x7F) * 0x10000 + B_2 * 0x100 + B_3;
                Mantissa = ((double)i) / 0x800000 + 1.0;  // normalized values

                DecValue = Sign * Exponent * Mantissa;
            }

            return DecValue;
        }

        /// <summary>
        /// Encodes Value in the layout Convert_Array_To_Double reads, writing m, k, j and i to
        /// Location through Location+3 of DevMemImgWorking, or of DevCalImage when Cal is true.
        /// Example with 5.0: two halvings give 1.25 and exponent 129; the fraction 0.25 times 128
        /// gives j = 32 with k = m = 0; the odd exponent adds 0x80 to make j 0xA0; and i becomes
        /// 129 / 2 = 64 = 0x40, so the bytes are 00 00 A0 40. A zero Value skips the encoding and
        /// stores four zero bytes.
        /// </summary>
        public static void Convert_Double_To_Array(double Value, int Location, bool Cal)
        {
            byte i = 0;
            byte j = 0;
            byte k = 0;
            byte m = 0;
            byte n = 0;

            if (Value != 0.0)
            {
                // n records the sign so that the rest of the code works on the magnitude; at the
                // end it becomes the top bit of i.
                if (Value < 0.0)
                {
                    Value = -Value;
                    n = 1;
                }
                else
                {
                    n = 0;
                }

                // i starts at the bias 127 and moves up or down once per halving or doubling until
                // Value lies in [1, 2). The limits on i stop the loops at 255 and at 0 for values
                // outside that range.
                i = 127;

                while (Value >= 2.0 & i < 255)
                {
                    i += 1;
                    Value /= 2.0;
                }

                while (Value < 1.0 & i > 0)
                {
                    i -= 1;
                    Value *= 2.0;
                }

                Value -= 1.0;  // make normalized part fractional

                // The value can only be negative here when the lower loop stopped at i = 0 with
                // Value still under 1. That case is stored with an empty fraction.
                if (Value < 0.0)
                {
                    Value = 0.0;
                }

                // The 23 fraction bits are cut out in three pieces: seven bits (times 128) for j,
                // then eight bits each for k and m. Conversion.Int keeps the integer part, so bits
                // beyond the 23rd are dropped rather than rounded. For example, 11.11 reads back
                // as a nearby value, not exactly 11.11.
                Value *= 128.0;

                j = (byte)Conversion.Int(Value);
                Value -= j;
                Value *= 256.0;
                k = (byte)Conversion.Int(Value);
                Value -= k;
                Value *= 256.0;
                m = (byte)Conversion.Int(Value);

                // The lowest exponent bit moves into the top of j, and the other seven bits become
                // i / 2, truncated. This is the same split that Convert_Array_To_Double undoes.
                if ((i & 0x1) != 0)
                {
                    j += 0x80;
                }

                i = (byte)Conversion.Int(i / 2.0);

                // The sign goes into bit 7 of i. After halving, i is at most 127, so adding 0x80
                // cannot overflow the byte.
                if (n == 1)
                {
                    i += 0x80;
                }
            }

            // The low byte m goes to the lowest address and i to Location+3, the reverse of the
            // B_3 to B_0 read order.
            if (!Cal)
            {
                Form1.DevMemImgWorking[Location] = m;
                Form1.DevMemImgWorking[Location + 1] = k;
                Form1.DevMemImgWorking[Location + 2] = j;
                Form1.DevMemImgWorking[Location + 3] = i;
            }
            else
            {
                Form1.DevCalImage[Location] = m;
                Form1.DevCalImage[Location + 1] = k;
                Form1.DevCalImage[Location + 2] = j;
                Form1.DevCalImage[Location + 3] = i;
            }
        }



        /// <summary>
        /// Writes the default device configuration into Form1.DevMemImgWorking; nothing is sent to
        /// the device here. Bytes 0 to 7 hold flag bits built up with +=. Single bytes and
        /// character codes sit at fixed indices. Floats go through Convert_Double_To_Array into
        /// 4-byte slots, and the network block starts at 0x1F4. Indices not written here keep their
        /// previous contents.
        /// </summary>
        public static void GoLoadDefaults()
        {
            // Bytes 0 to 7 are cleared first because the flag lines below add to them. Here +=
            // acts as setting a bit only while each bit is added once to a cleared byte; adding
            // the same bit twice carries into the next bit.
            Form1.DevMemImgWorking[0] = 0;
            Form1.DevMemImgWorking[1] = 0;
            Form1.DevMemImgWorking[2] = 0;
            Form1.DevMemImgWorking[3] = 0;
            Form1.DevMemImgWorking[4] = 0;
            Form1.DevMemImgWorking[5] = 0;
            Form1.DevMemImgWorking[6] = 0;
            Form1.DevMemImgWorking[7] = 0;

            Form1.DevMemImgWorking[12] = 1;
            Form1.DevMemImgWorking[13] = 100;
            Form1.DevMemImgWorking[15] = 255; //channels
            Form1.DevMemImgWorking[8] = 32;      // BaudRate
            Form1.DevMemImgWorking[9] = 53;
            Form1.DevMemImgWorking[10] = 48;
            Form1.DevMemImgWorking[11] = 48;
            //modbus moved to end of table to maintain A0 with 1.0 -> A3 with 5.x

            Form1.DevMemImgWorking[0] += 0x40; // LoadHold register
            Form1.DevMemImgWorking[0] += 0x00; // ResetAll register
            Form1.DevMemImgWorking[0] += 0x00; // triggermode
            Form1.DevMemImgWorking[0] += 0x00; // tprojmode
            Form1.DevMemImgWorking[0] += 0x00; // rasflashsync mode
            // Byte 1 collects 0x10 and 0x20 in the lines below and ends at 0x30.
            Form1.DevMemImgWorking[1] += 0x00; // Ras/Flash Sync OFF
            Form1.DevMemImgWorking[1] += 0x00; // dispstatusmode
            Form1.DevMemImgWorking[1] += 0x10; // swapmode
            Form1.DevMemImgWorking[1] += 0x20; //USBCDC mode
            Form1.DevMemImgWorking[22] = 0;
            Form1.DevMemImgWorking[23] = 0;
            // Bytes 24 and 25 together form one delay value; 0xC8 is decimal 200.
            Form1.DevMemImgWorking[24] = 0xC8;  // delay
            Form1.DevMemImgWorking[25] = 0;     // extra byte of delay
            // Bytes 26 to 42 receive seventeen single-byte character codes, written as a mix of
            // hex and char literals cast to byte.
            Form1.DevMemImgWorking[26] = 0x20;  // Device model text
            Form1.DevMemImgWorking[27] = 0x20;
            Form1.DevMemImgWorking[28] = 0x20;
            Form1.DevMemImgWorking[29] = 0x30;
            Form1.DevMemImgWorking[30] = 0x20;
            Form1.DevMemImgWorking[31] = 0x35;
            Form1.DevMemImgWorking[32] = (byte)'0';
            Form1.DevMemImgWorking[33] = (byte)'1';
            Form1.DevMemImgWorking[34] = (byte)'0';
            Form1.DevMemImgWorking[35] = (byte)'0';

            Form1.DevMemImgWorking[36] = (byte)'1';
            Form1.DevMemImgWorking[37] = (byte)'5';
            Form1.DevMemImgWorking[38] = (byte)'0';
            Form1.DevMemImgWorking[39] = 0x20;
            Form1.DevMemImgWorking[40] = (byte)'2';
            Form1.DevMemImgWorking[41] = (byte)'0';
            Form1.DevMemImgWorking[42] = (byte)'0';

            Form1.DevMemImgWorking[2] += 4;   //CPAL 
            Form1.DevMemImgWorking[2] += 0;      //spare   //list pointers off
            Form1.DevMemImgWorking[0x003D] = 18;
            // The four floats at 484, 488, 492 and 496 take four bytes each. This group covers
            // indices 484 to 499, just below the network block at 0x1F4 (500).
            Convert_Double_To_Array(5.0, 484, false);
            Convert_Double_To_Array(5.0, 488, false);
            Convert_Double_To_Array(100.0, 492, false);
            Convert_Double_To_Array(100.0, 496, false);

            Form1.DevMemImgWorking[2] += 4;   //CPAL 
            Form1.DevMemImgWorking[2] = Form1.DevMemImgWorking[2]; // cpal internal pointers off
            // Slots 52 and 56 each hold one float; 56 stores 0.0 as four zero bytes.
            Convert_Double_To_Array(201.0, 52, false);
            Convert_Double_To_Array(0.0, 56, false);
            // Bytes 4 and 6 each collect 0x01 + 0x02 + 0x04 + 0x10 + 0x20 = 0x37 from their flag
            // groups, while bytes 5 and 7 stay 0.
            Form1.DevMemImgWorking[4] += 0x1; //DC On
            Form1.DevMemImgWorking[4] += 0x2; //Sync On
            Form1.DevMemImgWorking[4] += 0x4;     //COdut mode
            Form1.DevMemImgWorking[4] += 0x10; //ExttrigPol mode
            Form1.DevMemImgWorking[4] += 0x20; //RasFlashLed mode
            Form1.DevMemImgWorking[4] += 0x00;     //FlashLedPol mode 0
            Form1.DevMemImgWorking[5] += 0;            // spare
            // This group places a four-character label at 0x40, single bytes at 0x44 and 0x45,
            // then seven floats from 78 to 102. The group below repeats the layout 48 bytes
            // higher, at 0x70, 0x74/0x75 and 126 to 150.
            Form1.DevMemImgWorking[0x0040] = (byte)'W';
            Form1.DevMemImgWorking[0x0041] = (byte)'A';
            Form1.DevMemImgWorking[0x0042] = (byte)'R';
            Form1.DevMemImgWorking[0x0043] = (byte)'N';
            Form1.DevMemImgWorking[0x0044] = 0x03;
            Form1.DevMemImgWorking[0x0045] = 0x64;
            Convert_Double_To_Array(11.0, 78, false);
            Convert_Double_To_Array(1.0, 82, false);
            Convert_Double_To_Array(1.0, 86, false);
            Convert_Double_To_Array(11.11, 90, false);
            Convert_Double_To_Array(11.0, 94, false);
            Convert_Double_To_Array(1.01, 98, false);
            Convert_Double_To_Array(1.0, 102, false);

            Form1.DevMemImgWorking[6] += 0x1; //DC On
            Form1.DevMemImgWorking[6] += 0x2; //Sync On
            Form1.DevMemImgWorking[6] += 0x4;     //COdut mode
            Form1.DevMemImgWorking[6] += 0x10; //ExttrigPol mode
            Form1.DevMemImgWorking[6] += 0x20; //RasFlashLed mode
            Form1.DevMemImgWorking[6] += 0x00;     //FlashLedPol mode 0
            Form1.DevMemImgWorking[7] += 0;            // spare
            Form1.DevMemImgWorking[0x0070] = (byte)'A';
            Form1.DevMemImgWorking[0x0071] = (byte)'L';
            Form1.DevMemImgWorking[0x0072] = (byte)'R';
            Form1.DevMemImgWorking[0x0073] = (byte)'M';
            Form1.DevMemImgWorking[0x0074] = 0x00;
            Form1.DevMemImgWorking[0x0075] = 0x64;
            Convert_Double_To_Array(2.0, 126, false);
            Convert_Double_To_Array(1.0, 130, false);
            Convert_Double_To_Array(1.0, 134, false);
            Convert_Double_To_Array(2.02, 138, false);
            Convert_Double_To_Array(2.0, 142, false);
            Convert_Double_To_Array(1.01, 146, false);
            Convert_Double_To_Array(1.0, 150, false);


            // Bytes 43 to 47 hold single-byte CPAL settings; 0x1F is 31 and 0x05 is 5.
            Form1.DevMemImgWorking[43] = 1;      //CPAL cont mode
            Form1.DevMemImgWorking[44] = 1;      //CPAL Trig Hold
            Form1.DevMemImgWorking[45] = 0;        //CPAL Hold Count    
            Form1.DevMemImgWorking[46] = 0x1F;        // CPAL Pos Inc
            Form1.DevMemImgWorking[47] = 0x05;        // Cpal Neg Inc

            Form1.DevMemImgWorking[62] = 0;    // spare
            Form1.DevMemImgWorking[63] = 0;    // spare

            // Adding 2 sets bit 1 of byte 0, which already holds 0x40, so the byte becomes 0x42.
            Form1.DevMemImgWorking[0] += 2;   //SaveFlash register

            // Load RAS values
            Convert_Double_To_Array(1.0, 156, false);
            // The table fills 82 consecutive 4-byte floats from 156 to 480 inclusive ((480 - 156)
            // / 4 + 1 = 82) and ends at byte 483, right before the group at 484. Inserting a value
            // would shift every later slot, and the zero entries are stored as four zero bytes.
            Convert_Double_To_Array(0.0, 160, false);
            Convert_Double_To_Array(3.1, 164, false);
            Convert_Double_To_Array(3.2, 168, false);

            Convert_Double_To_Array(6.0, 172, false);
            Convert_Double_To_Array(7.2, 176, false);
            Convert_Double_To_Array(10.7, 180, false);

            Convert_Double_To_Array(13.0, 184, false);
            Convert_Double_To_Array(17.2, 188, false);
            Convert_Double_To_Array(20.3, 192, false);

            Convert_Double_To_Array(24.7, 196, false);
            Convert_Double_To_Array(31.3, 200, false);
            Convert_Double_To_Array(43.8, 204, false);

            Convert_Double_To_Array(62.7, 208, false);
            Convert_Double_To_Array(71.5, 212, false);
            Convert_Double_To_Array(81.3, 216, false);

            Convert_Double_To_Array(96.0, 220, false);
            Convert_Double_To_Array(116.3, 224, false);
            Convert_Double_To_Array(130.6, 228, false);

            Convert_Double_To_Array(149.2, 232, false);
            Convert_Double_To_Array(162.0, 236, false);
            Convert_Double_To_Array(200.0, 240, false);

            Convert_Double_To_Array(300.0, 244, false);
            Convert_Double_To_Array(200.0, 248, false);
            Convert_Double_To_Array(100.0, 252, false);

            Convert_Double_To_Array(75.0, 256, false);
            Convert_Double_To_Array(50.0, 260, false);
            Convert_Double_To_Array(40.0, 264, false);

            Convert_Double_To_Array(30.0, 268, false);
            Convert_Double_To_Array(25.0, 272, false);
            Convert_Double_To_Array(20.0, 276, false);

            Convert_Double_To_Array(15.0, 280, false);
            Convert_Double_To_Array(10.0, 284, false);
            Convert_Double_To_Array(6.0, 288, false);

            Convert_Double_To_Array(5.0, 292, false);
            Convert_Double_To_Array(4.0, 296, false);
            Convert_Double_To_Array(3.0, 300, false);

            Convert_Double_To_Array(2.0, 304, false);
            Convert_Double_To_Array(1.5, 308, false);
            Convert_Double_To_Array(1.0, 312, false);

            Convert_Double_To_Array(0.5, 316, false);
            Convert_Double_To_Array(0.0, 320, false);
            Convert_Double_To_Array(1.0, 324, false);

            // From 328 to 400 the entries are negative, so the byte at each slot's Location+3 has
            // its 0x80 sign bit set.
            Convert_Double_To_Array(-1000.0, 328, false);
            Convert_Double_To_Array(-35.714, 332, false);
            Convert_Double_To_Array(-20.833, 336, false);

            Convert_Double_To_Array(-7.143, 340, false);
            Convert_Double_To_Array(-4.348, 344, false);
            Convert_Double_To_Array(-2.381, 348, false);

            Convert_Double_To_Array(-1.613, 352, false);
            Convert_Double_To_Array(-1.136, 356, false);
            Convert_Double_To_Array(-0.7576, 360, false);

            Convert_Double_To_Array(-0.4, 364, false);
            Convert_Double_To_Array(-0.2116, 368, false);
            Convert_Double_To_Array(-0.1136, 372, false);

            Convert_Double_To_Array(-0.1020, 376, false);
            Convert_Double_To_Array(-0.06803, 380, false);
            Convert_Double_To_Array(-0.04926, 384, false);

            Convert_Double_To_Array(-0.03497, 388, false);
            Convert_Double_To_Array(-0.02688, 392, false);
            Convert_Double_To_Array(-0.03906, 396, false);

            Convert_Double_To_Array(-0.01316, 400, false);
            Convert_Double_To_Array(0.0, 404, false);
            Convert_Double_To_Array(3400.0, 408, false);

            Convert_Double_To_Array(314.3, 412, false);
            Convert_Double_To_Array(225.0, 416, false);
            Convert_Double_To_Array(126.4, 420, false);

            Convert_Double_To_Array(96.52, 424, false);
            Convert_Double_To_Array(70.95, 428, false);
            Convert_Double_To_Array(57.74, 432, false);

            Convert_Double_To_Array(48.07, 436, false);
            Convert_Double_To_Array(38.71, 440, false);
            Convert_Double_To_Array(27.52, 444, false);

            Convert_Double_To_Array(19.27, 448, false);
            Convert_Double_To_Array(13.125, 452, false);
            Convert_Double_To_Array(12.296, 456, false);

            Convert_Double_To_Array(9.5306, 460, false);
            Convert_Double_To_Array(7.7291, 464, false);
            Convert_Double_To_Array(6.0664, 468, false);
            Convert_Double_To_Array(5.0108, 472, false);
            Convert_Double_To_Array(6.8281, 476, false);
            //extra values
            Convert_Double_To_Array(2.6316, 480, false);
            Form1.DevMemImgWorking[0x003C] = 19;                       //save DAC 25% points
            // This makes Panel5 visible on the default Form1 instance. Because the method touches
            // a WinForms control, it has to run on the UI thread.
            _022121_13_R01_04.My.MyProject.Forms.Form1.Panel5.Visible = true;
            // These two additions finish byte 2 at 0x38: 4 + 4 from the two CPAL lines, plus 0x10
            // and 0x20.
            Form1.DevMemImgWorking[2] += 0x10;
            Form1.DevMemImgWorking[2] += 0x20;
            // The network fields run from 0x1F4 to 0x20F. The port and Modbus address sit in 0x1F4
            // to 0x1F7, followed by five 4-byte groups of one value per byte, with the last group
            // left all zero.
            Form1.DevMemImgWorking[0x01FC] = 192;   //static IP address
            Form1.DevMemImgWorking[0x01FD] = 168;
            Form1.DevMemImgWorking[0x01FE] = 100;
            Form1.DevMemImgWorking[0x01FF] = 115;

            Form1.DevMemImgWorking[0x0200] = 255;    // subnet mask
            Form1.DevMemImgWorking[0x0201] = 255;
            Form1.DevMemImgWorking[0x0202] = 255;
            Form1.DevMemImgWorking[0x0203] = 0;

            Form1.DevMemImgWorking[0x0204] = 192;   // Gateway
            Form1.DevMemImgWorking[0x0205] = 168;
            Form1.DevMemImgWorking[0x0206] = 100;
            Form1.DevMemImgWorking[0x0207] = 1;

            Form1.DevMemImgWorking[0x0208] = 192;   // dns1
            Form1.DevMemImgWorking[0x0209] = 168;
            Form1.DevMemImgWorking[0x020A] = 100;
            Form1.DevMemImgWorking[0x020B] = 1;

            Form1.DevMemImgWorking[0x020C] = 0;   // dns2
            Form1.DevMemImgWorking[0x020D] = 0;
            Form1.DevMemImgWorking[0x020E] = 0;
            Form1.DevMemImgWorking[0x020F] = 0;
            // Each text field takes exactly 16 bytes (0x240 to 0x24F, then 0x250 to 0x25F). The
            // literals must stay 16 characters long, because Strings.Mid past the end returns an
            // empty string and Strings.Asc of an empty string throws.
            string t1 = "023861-02       ";
            for (short t = 0; t <= 15; t++)
            {
                // Strings.Mid counts from 1, hence t + 1 for array offset t.
                Form1.DevMemImgWorking[0x0240 + t] = (byte)Strings.Asc(Strings.Mid(t1, t + 1, 1));  // Host Name
            }
            t1 = "DORDERIA TECH   ";
            for (short t = 0; t <= 15; t++)
            {
                Form1.DevMemImgWorking[0x0250 + t] = (byte)Strings.Asc(Strings.Mid(t1, t + 1, 1));// Interface name
            }
            // port and modbus addr now big end in 

            t1 = Strings.Right("0000" + Conversion.Hex(502), 4);
            // Hex(502) is "1F6", which is padded to "01F6". Mid(t1, 3, 2) gives "F6" for 0x1F4 and
            // Mid(t1, 1, 2) gives "01" for 0x1F5, so the low byte lands at the lower index.
            // Strings.Right keeps only four hex digits, so only values up to 0xFFFF survive.
            Form1.DevMemImgWorking[0x01F4] = (byte)Math.Round(Conversion.Val("&H" + Strings.Mid(t1, 3, 2))); // port
            Form1.DevMemImgWorking[0x01F5] = (byte)Math.Round(Conversion.Val("&H" + Strings.Mid(t1, 1, 2)));
            t1 = Strings.Right("0000" + Conversion.Hex(60), 4);
            // The same split for 60 gives "003C": 0x3C goes to 0x1F6 and 0x00 to 0x1F7.
            // UpDateModBusInformation reads its Modbus address back in this order, low byte first.
            Form1.DevMemImgWorking[0x01F6] = (byte)Math.Round(Conversion.Val("&H" + Strings.Mid(t1, 3, 2))); // mb addr
            Form1.DevMemImgWorking[0x01F7] = (byte)Math.Round(Conversion.Val("&H" + Strings.Mid(t1, 1, 2)));
            Form1.DevMemImgWorking[0x0230] = 10; // wifi number of networks in text string
            Form1.DevMemImgWorking[0x0231] = 1; // wifi number to test
            Form1.DevMemImgWorking[0x0232] = 0; // wifi mac address offset - disabled




            Form1.DevMemImgWorking[0x0001] += 0x00;
            Form1.DevMemImgWorking[0x0001] += 0x00;
            Form1.DevMemImgWorking[0x0002] += 0x00;
            Form1.DevMemImgWorking[0x0002] += 0x00;
            Form1.DevMemImgWorking[0x0003] += 0x00;
            Form1.DevMemImgWorking[0x0003] += 0x00;


            // Indices 0x210 to 0x227 take 24 single-byte character codes, ending just before the
            // wifi bytes at 0x230.
            Form1.DevMemImgWorking[0x210] = (byte)'I'; // VSFF board serial number
            Form1.DevMemImgWorking[0x211] = (byte)'N';
            Form1.DevMemImgWorking[0x212] = (byte)'F';
            Form1.DevMemImgWorking[0x213] = (byte)' ';
            Form1.DevMemImgWorking[0x214] = (byte)'U';
            Form1.DevMemImgWorking[0x215] = (byte)'N';
            Form1.DevMemImgWorking[0x216] = (byte)'D';
            Form1.DevMemImgWorking[0x217] = (byte)'R';
            Form1.DevMemImgWorking[0x218] = (byte)'I';
            Form1.DevMemImgWorking[0x219] = (byte)'N';
            Form1.DevMemImgWorking[0x21a] = (byte)'F';
            Form1.DevMemImgWorking[0x21b] = (byte)' ';
            Form1.DevMemImgWorking[0x21c] = (byte)'I';
            Form1.DevMemImgWorking[0x21d] = (byte)'N';
            Form1.DevMemImgWorking[0x21e] = (byte)'F';
            Form1.DevMemImgWorking[0x21f] = (byte)' ';
            Form1.DevMemImgWorking[0x220] = (byte)'I';
            Form1.DevMemImgWorking[0x221] = (byte)'N';
            Form1.DevMemImgWorking[0x222] = (byte)'F';
            Form1.DevMemImgWorking[0x223] = (byte)' ';
            Form1.DevMemImgWorking[0x224] = (byte)'U';
            Form1.DevMemImgWorking[0x225] = (byte)'N';
            Form1.DevMemImgWorking[0x226] = (byte)'D';
            Form1.DevMemImgWorking[0x227] = (byte)'R';
        }

        /// <summary>
        /// Reads the device's current network state and firmware identifier over USB and shows them
        /// in the GB_Mod_Tcp_Cur controls. ErrorStatus chains the two steps: the first request runs
        /// only when Form1.ApmDeviceDetected is true, and the second only if the first returned a
        /// reply. A null reply from either request leaves the group box disabled. Text already
        /// written by the first step stays in the boxes even when the second request fails.
        /// </summary>
        public static void UpDateModBusInformation()
        {
            // tBuf is the 65-byte request buffer. Only its first byte is set: 0 for the first
            // request and 255 for the second.
            var tBuf = new byte[65];
            byte[] rBuf = null;
            bool ErrorStatus;
            if (!Form1.ApmDeviceDetected)
            {
                ErrorStatus = true;
            }
            else
            {
                tBuf[0] = 0;
                // A null reply counts as failure. A non-null reply must hold at least 63 bytes,
                // since fields are read up to index 62.
                rBuf = UsbDataIO(135, 0, tBuf);
                if (rBuf != null)
                    ErrorStatus = false;
                else
                    ErrorStatus = true;
            }

            if (!ErrorStatus)
            {
                // Reply layout: bytes 2-5, 6-9 and 10-15 hold the IP, SM and MAC fields, byte 16
                // the status and bytes 17-18 the Modbus address. Bytes 19-22 hold the gateway and
                // 23-30 the two DNS entries, then 31-46 the host name and 47-62 the interface
                // name. Octets are shown as plain decimal numbers.
                _022121_13_R01_04.My.MyProject.Forms.Form1.GB_Mod_Tcp_Cur.Enabled = true;
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_IP_1.Text = Conversions.ToString(Conversion.Val(rBuf[2]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_IP_2.Text = Conversions.ToString(Conversion.Val(rBuf[3]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_IP_3.Text = Conversions.ToString(Conversion.Val(rBuf[4]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_IP_4.Text = Conversions.ToString(Conversion.Val(rBuf[5]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_SM_1.Text = Conversions.ToString(Conversion.Val(rBuf[6]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_SM_2.Text = Conversions.ToString(Conversion.Val(rBuf[7]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_SM_3.Text = Conversions.ToString(Conversion.Val(rBuf[8]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_SM_4.Text = Conversions.ToString(Conversion.Val(rBuf[9]));
                // MAC bytes are shown as two hex digits: Hex(10) is "A", and "00A" is cut by
                // Strings.Right to "0A".
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MAC_1.Text = Strings.Right("00" + Conversion.Hex(Conversions.ToInteger(rBuf[10])), 2);
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MAC_2.Text = Strings.Right("00" + Conversion.Hex(Conversions.ToInteger(rBuf[11])), 2);
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MAC_3.Text = Strings.Right("00" + Conversion.Hex(Conversions.ToInteger(rBuf[12])), 2);
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MAC_4.Text = Strings.Right("00" + Conversion.Hex(Conversions.ToInteger(rBuf[13])), 2);
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MAC_5.Text = Strings.Right("00" + Conversion.Hex(Conversions.ToInteger(rBuf[14])), 2);
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MAC_6.Text = Strings.Right("00" + Conversion.Hex(Conversions.ToInteger(rBuf[15])), 2);

                // Codes 0 to 7 and 0xFF have their own text; codes 8 to 254 show Undefined.
                switch (rBuf[16])
                {
                    case 0:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Wait Init";
                        break;
                    case 1:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Wait for IP";
                        break;
                    case 2:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Open Server";
                        break;
                    case 3:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Wait for Connection";
                        break;
                    case 4:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Serving Connection";
                        break;
                    case 5:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Closing Connection";
                        break;
                    case 6:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "ModBus Error";
                        break;
                    case 7:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "IP Adr Changing";
                        break;
                    case 0xFF:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Comms Timeout";
                        break;
                    default:
                        _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Status.Text = "Undefined";
                        break;
                }
                // Byte 17 is the low byte and byte 18 the high one, so 0x3C and 0x00 give 60. This
                // matches the order GoLoadDefaults uses at 0x1F6 and 0x1F7.
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_MB_Adr.Text = Conversions.ToString(Conversion.Val(rBuf[17]) + Conversion.Val(rBuf[18]) * 0x100);
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_GW_1.Text = Conversions.ToString(Conversion.Val(rBuf[19]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_GW_2.Text = Conversions.ToString(Conversion.Val(rBuf[20]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_GW_3.Text = Conversions.ToString(Conversion.Val(rBuf[21]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_GW_4.Text = Conversions.ToString(Conversion.Val(rBuf[22]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS1_1.Text = Conversions.ToString(Conversion.Val(rBuf[23]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS1_2.Text = Conversions.ToString(Conversion.Val(rBuf[24]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS1_3.Text = Conversions.ToString(Conversion.Val(rBuf[25]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS1_4.Text = Conversions.ToString(Conversion.Val(rBuf[26]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS2_1.Text = Conversions.ToString(Conversion.Val(rBuf[27]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS2_2.Text = Conversions.ToString(Conversion.Val(rBuf[28]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS2_3.Text = Conversions.ToString(Conversion.Val(rBuf[29]));
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_DNS2_4.Text = Conversions.ToString(Conversion.Val(rBuf[30]));
                string t = "";
                // Each of the 16 bytes becomes one character through Strings.Chr, and RTrim then
                // strips any trailing space padding in the fixed-width field.
                for (short t1 = 0; t1 <= 15; t1++)
                {
                    t = t + Conversions.ToString(Strings.Chr(Conversions.ToInteger(Math.Round(Conversion.Val(rBuf[31 + t1])))));
                }
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_Host.Text = Strings.RTrim(t);
                t = "";
                for (short t1 = 0; t1 <= 15; t1++)
                {
                    t = t + Conversions.ToString(Strings.Chr(Conversions.ToInteger(Math.Round(Conversion.Val(rBuf[47 + t1])))));
                }
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_IF.Text = Strings.RTrim(t);
            }


            if (!ErrorStatus)
            {
                // The second request passes 1 as the second argument and 255 as the first request
                // byte. It replaces rBuf, so the first reply is gone after this call.
                tBuf[0] = 255;
                rBuf = UsbDataIO(135, 1, tBuf);
                if (rBuf != null)
                    ErrorStatus = false;
                else
                    ErrorStatus = true;
            }
            if (!ErrorStatus)
            {
                // Bytes 8 and 9 form a low-byte-first number padded to six digits, followed by
                // "-01-R" and byte 10 padded to two digits. For example, 0x10, 0x27 and 4 give 16
                // + 39 * 256 = 10000 and the text 010000-01-R04. Strings.Right keeps only the last
                // six and two characters, so larger values lose their leading digits.
                _022121_13_R01_04.My.MyProject.Forms.Form1.TB_Mod_Tcp_Cur_FW.Text = Strings.Right("000000" + Strings.Format(Conversion.Val(rBuf[8]) + Conversion.Val(rBuf[9]) * 0x100, ""), 6) + "-01-R" + Strings.Right("00" + Strings.Format(Conversion.Val(rBuf[10]), ""), 2);
            }



            // ErrorStatus is true here when the device is absent or either request returned null.
            // The group box is then disabled even if the first step had already enabled and filled
            // it.
            if (ErrorStatus)
            {
                _022121_13_R01_04.My.MyProject.Forms.Form1.GB_Mod_Tcp_Cur.Enabled = false;
            }
        }
    }
}
