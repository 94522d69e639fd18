/*
 * Parses a page of translation entries. Four little-endian shorts come first: offset, entries in
 * page, total, remaining. Exactly 30 TRANSLATECOMMAND records always follow at 136-byte strides
 * from byte 8, so source needs at least 4088 bytes whatever count_buffer says.
 */
namespace FenmeTix.NET
{
	public class TRANSLATEBUFFER
	{
		public short offset;
		public short count_buffer;
		public short count_total;
		public short count_remaining;
		public TRANSLATECOMMAND[] trans;

		public TRANSLATEBUFFER(byte[] source)
		{
			trans=new TRANSLATECOMMAND[30];
			this.offset=(short)(source[1]*256+source[0]);
			this.count_buffer=(short)(source[3]*256+source[2]);
			this.count_total=(short)(source[5]*256+source[4]);
			this.count_remaining=(short)(source[7]*256+source[6]);

			int pos=8;
			for (int i=0; i<=29; i++)
			{
				this.trans[i]=new TRANSLATECOMMAND(source, pos);
                pos += 8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20 + 4 + 4 + 1 + 1 + 1 + 1;
            }
		}
	}
}
