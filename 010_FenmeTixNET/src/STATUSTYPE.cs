/*
 * Parses an 8-byte little-endian status header. It holds a 32-bit client id, a 16-bit total length
 * stored in len minus the 8 header bytes, and a 16-bit type.
 */
using System;

namespace FenmeTix.NET
{
	public class STATUSTYPE
	{
		public short type;
		public UInt16 len;
		public UInt32 clientid;

		public STATUSTYPE(byte[] content)
		{
			clientid = (UInt32)(content[0] + ((UInt32)content[1] << 8) + ((UInt32)content[2] << 16) + ((UInt32)content[3] << 24));
			len = (UInt16)(((UInt32)content[5]*256+content[4])-8);
			type =(short)(content[7]*256+content[6]);
		}
	}
}
