/*
 * Decodes one 128-byte device record starting at offset. It holds a 32-bit send mask at 0–3, three
 * mode bytes at 4–6, a 16-bit switch mode at 8–9 and 32-bit features at 12–15, all little-endian.
 * Three zero-terminated ASCII fields follow: version (18–27), remote (28–107) and command
 * (108–127).
 */
using System;

namespace FenmeTix.NET
{
	public class DEVICEINFO
    {
		public int send_mask;
		public UInt16 device_mode;      // device mode
		public UInt16 extended_mode;    // extended mode
		public UInt16 extended_mode2;   // extended mode2
		public UInt16 switch_mode;
		public UInt32 features;
		public string version;          // device software version
		public string remote;
		public string command;

		public DEVICEINFO(byte[] content, int offset)
		{
            // The sum is computed in int, so a top byte of 0x80 or more gives a negative mask.
            this.send_mask = (content[offset+0] + (content[offset+1] << 8) + (content[offset+2] << 16) + (content[offset+3] << 24));
            this.device_mode = (UInt16)(content[offset + 4]);
			this.extended_mode = (UInt16)(content[offset + 5]);
			this.extended_mode2 = (UInt16)(content[offset + 6]);
			this.switch_mode = (UInt16)(content[offset + 9] * 256 + content[offset + 8]);
            this.features = (UInt32)(content[offset + 12] + (content[offset + 13] << 8) + (content[offset + 14] << 16) + (content[offset + 15] << 24));

			System.Text.ASCIIEncoding ASCI= new System.Text.ASCIIEncoding();

			int end;
			// Each text field ends at its first zero byte or at the end of its slot, and is then
			// trimmed.
			for (end=offset+18; end<offset+28 && content[end]!=(byte)0; end++)
			{ }
			this.version=ASCI.GetString(content, offset+18, end-(offset+18)).Trim();

			for (end=offset+28; end<offset+108 && content[end]!=(byte)0; end++)
			{ }
			this.remote=ASCI.GetString(content, offset+28, end-(offset+28)).Trim();

			for (end=offset+108; end<offset+128 && content[end]!=(byte)0; end++)
			{ }
			this.command=ASCI.GetString(content, offset+108, end-(offset+108)).Trim();
		}
	}
}
