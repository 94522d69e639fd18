/*
 * Parses a device list. Byte 3 is a group count and bytes 4–11 hold eight addresses. From byte 12,
 * each group has sixteen 128-byte DEVICEINFO records, so stat[i,j] starts at 12 + 2048i + 128j.
 */
using System;

namespace FenmeTix.NET
{
	public class DEVICELISTEX
    {
		public UInt16 count;
		public DEVICEINFO[,] stat;
		public UInt16[] dev_adr;

		public DEVICELISTEX(byte[] content)
		{
			this.count=(UInt16)(content[3]);
            dev_adr = new UInt16[8];

            for (int i = 0; i < 8; i++)
                dev_adr[i] = (UInt16)content[i + 4];

            stat = new DEVICEINFO[count, 16];

			for (int i=0; i<count; i++)
				for (int j=0; j<16; j++)
					stat[i,j]=new DEVICEINFO(content, 12+i*128*16+j*128);
		}
	}
}
