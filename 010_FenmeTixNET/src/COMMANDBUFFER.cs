/*
 * Reads a paged list of command names. Each page starts with an 8-byte header of four
 * little-endian shorts: offset, entries in this page, total, remaining. Entries follow 20 bytes
 * apart, with the name at entry start + 8. The constructor sizes commands to the total and fills
 * it from index 0. extend writes later pages at their own offset, and next_offset is the index
 * after the last name stored.
 */
using System;

namespace FenmeTix.NET
{
	public class COMMANDBUFFER
	{
		public short count;
		public short count_remaining;
		public string[] commands;
		public short next_offset;
		short count_total;
		short offset;
		short count_buffer;
		short soff;

		public COMMANDBUFFER(byte[] content)
		{
			offset=(short)(content[1]*256+content[0]);
			count_buffer=(short)(content[3]*256+content[2]);
			count_total=(short)(content[5]*256+content[4]);
			count_remaining=(short)(content[7]*256+content[6]);
			commands=new string[Math.Max((int)count_total, 0)];
			this.soff=0;
			int i;
			// The loop stops at the page count, at the array end, or when a full 28-byte span no
			// longer fits. With a 68-byte page, entries at 0, 20 and 40 are read and the one at 60
			// is not.
			for (i=0; i<count_buffer && i<commands.Length && soff>=0 && soff+28<=content.Length; i++)
			{
				System.Text.ASCIIEncoding ASCI= new System.Text.ASCIIEncoding();

				int end;
				for (end=soff+8; end<soff+28 && content[end]!=(byte)0; end++)
				{ }
				commands[i]=ASCI.GetString(content, soff+8, end-(soff+8)).Trim();
                soff = (short)(soff + 20);
			}
			this.count=(short)i;
            next_offset = (short)(offset + i);
		}

		public void extend(byte[] content)
		{
			offset=(short)(content[1]*256+content[0]);
			count_buffer=(short)(content[3]*256+content[2]);
			count_total=(short)(content[5]*256+content[4]);
			count_remaining=(short)(content[7]*256+content[6]);

			this.soff=0;
			int i;
			for (i=0; i<count_buffer && offset>=0 && i+offset<commands.Length && soff>=0 && soff+28<=content.Length; i++)
			{
				System.Text.ASCIIEncoding ASCI= new System.Text.ASCIIEncoding();

				int end;
				for (end=soff+8; end<soff+28 && content[end]!=(byte)0; end++)
				{ }
				commands[i+offset]=ASCI.GetString(content, soff+8, end-(soff+8)).Trim();
				soff=(short)(soff+20);
			}
			this.count+=(short)i;
            next_offset = (short)(offset + i);
		}
	}
}
