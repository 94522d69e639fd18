/*
 * Holds one header record, either built for sending from netcommand and type, or parsed from a
 * buffer at pos. toByte serialises it into a 1264-byte packet, and parsing and toByte share one
 * layout. After the header come a 32-bit number at 12, active at 16, type at 17, a port at 18 and
 * three text fields. Then come six 4-byte arrays from 160, four min and four max 32-bit masks,
 * four 80-byte remotes and four 50-byte commands for each of min and max, a 32-bit ip and 4 config
 * bytes.
 */
using System;

namespace FenmeTix.NET
{
	public class IRDBHEADER : FenmeTixCommand
    {
		public int number;
		public byte active;
		public byte type;
		public UInt16 port;
		public string default_action;
		public string err_status;
		public string ok_status;
		public byte[] inputmode;
		public byte[] min;
		public byte[] max;
		public byte[] hyst;
		public byte[] minledsel;
		public byte[] maxledsel;
		public int[] minmask;
		public int[] maxmask;
		public string[] minremote;
		public string[] mincommand;
		public string[] maxremote;
		public string[] maxcommand;
		public UInt32 ip;
		public byte[] rs232_config;

		public IRDBHEADER(byte netcommand, byte typ) : base(netcommand)
		{
			this.type=typ;
			inputmode=new byte[4];
			min=new byte[4];
			max=new byte[4];
			hyst=new byte[4];
			minledsel=new byte[4];
			maxledsel=new byte[4];
			minmask=new Int32[4];
			maxmask=new Int32[4];
			minremote=new string[4];
			mincommand=new string[4];
			maxremote=new string[4];
			maxcommand=new string[4];
			rs232_config=new byte[4];
		}

		public IRDBHEADER(byte[] source, int pos)
		{
			System.Text.ASCIIEncoding ASCI= new System.Text.ASCIIEncoding();

			inputmode=new byte[4];
			min=new byte[4];
			max=new byte[4];
			hyst=new byte[4];
			minledsel=new byte[4];
			maxledsel=new byte[4];
			minmask=new Int32[4];
			maxmask=new Int32[4];
			minremote=new string[4];
			mincommand=new string[4];
			maxremote=new string[4];
			maxcommand=new string[4];
			rs232_config=new byte[4];

			// This is a little-endian 32-bit read. The parser never reads the first 12 bytes at
			// pos, where toByte writes the common header.
			this.number=(int)source[pos + 15] * 65536 * 256 + source[pos + 14] * 65536 + source[pos + 13] * 256 + source[pos + 12];
			this.active=(byte)source[pos+16];
			this.type=(byte)source[pos+17];
			this.port=(UInt16)(source[pos+19]*256+source[pos+18]);
			// Text fields are read at their full widths of 100, 20 and 20 bytes, with no search
			// for a terminating zero, and then trimmed.
			this.default_action=ASCI.GetString(source, pos+20, 100).Trim();
			this.err_status=ASCI.GetString(source, pos+120, 20).Trim();
			this.ok_status=ASCI.GetString(source, pos+140, 20).Trim();
			pos+=160;

			Array.Copy(source, pos, this.inputmode, 0, 4);
			pos+=4;
			Array.Copy(source, pos, this.min, 0, 4);
			pos+=4;
			Array.Copy(source, pos, this.max, 0, 4);
			pos+=4;
			Array.Copy(source, pos, this.hyst, 0, 4);
			pos+=4;
			Array.Copy(source, pos, this.minledsel, 0, 4);
			pos+=4;
			Array.Copy(source, pos, this.maxledsel, 0, 4);
			pos+=4;

			// After the six arrays, pos sits at record offset 184. Masks take 184–215, min remotes
			// 216–535, min commands 536–735, max remotes 736–1055 and max commands 1056–1255.
			for (int i=0; i<=3; i++)
			{
				minmask[i]=source[pos+3] * 65536 * 256 + source[pos+2] * 65536 + source[pos+1] * 256 + source[pos];
				pos+=4;
			}

			for (int i=0; i<=3; i++)
			{
				maxmask[i]=source[pos+3]*65536*256+source[pos+2]*65536+source[pos+1]*256+source[pos];
				pos+=4;
			}

			for (int i=0; i<=3; i++)
			{
				this.minremote[i]=ASCI.GetString(source, pos, 80).Trim();
				pos+=80;
			}

			for (int i=0; i<=3; i++)
			{
				this.mincommand[i]=ASCI.GetString(source, pos, 50).Trim();
				pos+=50;
			}

			for (int i=0; i<=3; i++)
			{
				this.maxremote[i]=ASCI.GetString(source, pos, 80).Trim();
				pos+=80;
			}
			
			for (int i=0; i<=3; i++)
			{
				this.maxcommand[i]=ASCI.GetString(source, pos, 50).Trim();
				pos+=50;
			}

			// ip is read lowest byte first from record offset 1256, and rs232_config fills the
			// last four bytes, 1260–1263.
			this.ip=(UInt32)source[pos+3]*65536*256+(UInt32)source[pos+2]*65536+(UInt32)source[pos+1]*256+(UInt32)source[pos];
			pos+=4;

			Array.Copy(source, pos, this.rs232_config, 0, 4);
		}

        public override byte[] toByte()
        {
			byte[] bData=new byte[1264];
			int i;

			bData[0]=netcommand;
			bData[1]=mode;

			toByteArray(bData, 2, this.timeout);
			toByteArray(bData, 4, this.adress);

			toByteArray(bData, 8, this.protocol_version);

			toByteArray(bData, 12, this.number);
			bData[16]=this.active;
			bData[17]=this.type;
			toByteArray(bData, 18, this.port);

			toByteArray(bData, 20, (string)this.default_action, 100);
			toByteArray(bData, 120, this.err_status, 20);
			toByteArray(bData, 140, this.ok_status, 20);
			i=160;
			// Each of the six arrays must hold exactly four bytes. CopyTo writes the whole array
			// while i advances by only four, so a longer array would run into the next field.
			this.inputmode.CopyTo(bData, i);
			i+=4;

			this.min.CopyTo(bData, i);
			i+=4;
			
			this.max.CopyTo(bData, i);
			i+=4;

			this.hyst.CopyTo(bData, i);
			i+=4;

			this.minledsel.CopyTo(bData, i);
			i+=4;

			this.maxledsel.CopyTo(bData, i);
			i+=4;

			for (int j=0; j<=3; j++)
			{
				toByteArray(bData, i, minmask[j]);
				i+=4;
			}
			for (int j=0; j<=3; j++)
			{
				toByteArray(bData, i, maxmask[j]);
				i+=4;
			}
			for (int j=0; j<=3; j++)
			{
				// A null name leaves its slot zero, but i still advances by the full width, which
				// keeps later fields at fixed offsets.
				if (minremote[j]!=null)
					toByteArray(bData, i, (string)minremote[j], 80);
				i+=80;
			}
			for (int j=0; j<=3; j++)
			{
				if (mincommand[j]!=null)
					toByteArray(bData, i, (string)mincommand[j], 50);
				i+=50;
			}
			for (int j=0; j<=3; j++)
			{
				if (maxremote[j]!=null)
					toByteArray(bData, i, (string)maxremote[j], 80);
				i+=80;
			}
			for (int j=0; j<=3; j++)
			{
				if (maxcommand[j]!=null)
					toByteArray(bData, i, (string)maxcommand[j], 50);
				i+=50;
			}
			toByteArray(bData, i, ip);
			i+=4;

			rs232_config.CopyTo(bData, i);

			return (bData);
        }
    }
}
