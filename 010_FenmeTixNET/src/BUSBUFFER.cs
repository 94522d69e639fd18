/*
 * Decodes a raw byte block into a header of four little-endian 16-bit counts, followed by exactly
 * 40 fixed-size 88-byte BUSLINE records starting at byte 8. The source must therefore hold at
 * least 8 + 40*88 = 3528 bytes. In each record the four 32-bit words are little-endian and the two
 * text fields are ASCII with surrounding whitespace trimmed.
 */
using System;

namespace FenmeTix.NET
{
	/// <summary>
	/// Description of BUSBUFFER.
	/// </summary>
	public class BUSBUFFER
	{
		public short offset;
		public short count_buffer;
		public short count_total;
		public short count_remaining;
		public BUSLINE[] bus;
		
		public BUSBUFFER(byte[] source)
		{
			int i, j;
			System.Text.ASCIIEncoding asciiEncoding = new System.Text.ASCIIEncoding();

			bus = new BUSLINE[40];
			for (i = 0; i <= 39; i++){ bus[i] = new BUSLINE(); }

			// convert incoming data to BUSBUFFER
			offset = (short)(source[1]*256+source[0]);
			count_buffer = (short)(source[3]*256+source[2]);
			count_total = (short)(source[5]*256+source[4]);
			count_remaining = (short)(source[7]*256+source[6]);

			j = 8;
			for (i = 0; i <= 39; i++)
			{
				bus[i].capabilities = (uint)(source[j+3] * 0x1000000 + source[j+2] * 0x10000 +  source[j+1] * 0x100 + source[j]);
				bus[i].capabilities2 = (uint)(source[j+7] * 0x1000000 + source[j+6] * 0x10000 +  source[j+5] * 0x100 + source[j+4]);
				
				bus[i].name = asciiEncoding.GetString(source, j+8,60).Trim();
				bus[i].version = asciiEncoding.GetString(source,j+68,8).Trim();				
				
				bus[i].capabilities3 = (uint)(source[j + 79] * 0x1000000 + source[j + 78] * 0x10000 + source[j + 77] * 0x100 + source[j + 76]);
				bus[i].capabilities4 = (uint)(source[j + 83] * 0x1000000 + source[j + 82] * 0x10000 + source[j + 81] * 0x100 + source[j + 80]);

				bus[i].extended_mode = source[j + 84];
				bus[i].extended_mode2 = source[j + 85];
				bus[i].extended_mode_ex[0] = source[j + 86];
				bus[i].extended_mode_ex[1] = source[j + 87];
				
				j += 88;
			}
		}
	}

}
