/*
 * Parses a 16-channel status reply. Byte 0 is a length, bytes 1–16 hold one mode per channel, and
 * 8-byte slots follow from byte 17. count is the number of non-zero modes.
 */
using System;

namespace FenmeTix.NET
{
	public class ANALOGSTATUS
	{
		public byte length;
		public byte[] mode;
		public short[] value;
		public byte[][] id;
		public byte	count;

		public ANALOGSTATUS(byte[] content)
		{
			int i;
			mode=new byte[16];
			value=new short[16];
			id=new byte[16][];
			for (i=0; i<16; i++)
            {
				id[i]=new byte[8];
            }
			length=content[0];
			int c=1;
			for (i=0; i<16; i++)
			{
				mode[i] = content[c];
				c += 1;
			}
			// Slots at or past the length byte are not read, so those channels keep value 0 and an
			// empty id. Modes 1 and 2 take a little-endian 16-bit value from the slot's first two
			// bytes.
			for (i=0; i<16 && c<length; i++)
			{
				switch(mode[i])
				{
					case 1:
					case 2:
						value[i] = (short)((short)(content[c+1])*256+content[c]);
						break;
					case 16:
						Array.Copy(content, c, id[i], 0, 8);
						break;
				}
				c += 8;
			}
			count=0;
			for (i=0; i<16; i++)
			{
				if (mode[i]!=(byte)0)
					count++;
			}
		}
	}
}
