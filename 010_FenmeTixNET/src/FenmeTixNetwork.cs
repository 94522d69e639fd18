/*
 * Builds a fixed-size command packet. The constructor fills the header fields, and the remote and
 * command setters store ASCII bytes with their lengths. ToByte then copies the 12 marshaled header
 * bytes, the remote text from offset 12, the command text from offset 92 and transmit_freq at
 * offset 112. Set the strings before calling ToByte, since an unset one leaves its region zero.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace FenmeTix.NET
{
    [StructLayout(LayoutKind.Explicit)]
    public class NETWORKCOMMAND

    {
        const int size = 113;

        [FieldOffset(0)]
        public byte netcommand;
        [FieldOffset(1)]
        public byte mode;
        [FieldOffset(2)]
        public UInt16 timeout;
        [FieldOffset(4)]
        public int adress;
        [FieldOffset(8)]
        public Int32 protocol_version;
        [FieldOffset(12)]
        private byte[] remvar = new byte[80];
        [FieldOffset(92)]
        private byte[] comvar = new byte[20];
        [FieldOffset(112)]
        public byte transmit_freq;
        [FieldOffset(116)]
        int lenr = 0;
        [FieldOffset(120)]
        int lenc = 0;

        /// <summary>
        /// Returns the constant 113, which is also the length of the array ToByte returns.
        /// </summary>
        public int Size
        {
            get
            {
                return size;
            }
        }

        public string remote
        {
            set
            {
                ASCIIEncoding AE = new ASCIIEncoding();
                // The byte count is kept so ToByte copies exactly these bytes and leaves the rest
                // of the 80-byte region zero.
                remvar = AE.GetBytes(value);
                lenr = AE.GetByteCount(value);
            }
        }

        public string command
        {
            set
            {
                ASCIIEncoding AE = new ASCIIEncoding();
                comvar = AE.GetBytes(value);
                lenc = AE.GetByteCount(value);
            }
        }

        public NETWORKCOMMAND(byte netcom)
        {
          
            netcommand = netcom;
            // Protocol version 208 is the default that ends up in header bytes 8 to 11.
            protocol_version = 208;
            mode = 0;
            timeout = 0;
            adress=0;
            transmit_freq = 0;

        }

        public byte[] ToByte()
        {
            int i;
            byte[] ct = new byte[size];
            // Only 12 bytes are copied, so netcommand, mode, timeout, adress and protocol_version
            // form the header, and lenr and lenc are never sent.
            Win32API.RtlMoveMemory(ct, this, 12);
            // For example, remote "AB" sets lenr to 2 and fills ct[12] and ct[13].
            for (i = 0; i < lenr; i++)
            {
                ct[i + 12] = remvar[i];
            }
            for (i = 0; i < lenc; i++)
            {
                ct[i + 92] = comvar[i];
            }
            ct[112] = transmit_freq;
            return ct;
        }

    }

    class Win32API
    {
        [System.Runtime.InteropServices.DllImport("Kernel32.dll")]
        public static extern void RtlMoveMemory(byte[] target, NETWORKCOMMAND com, int len);
        [System.Runtime.InteropServices.DllImport("Kernel32.dll")]
        public static extern void RtlMoveMemory(byte[] target, byte[] source, int len);

    }
}
