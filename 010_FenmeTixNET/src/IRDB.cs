/*
 * Converts infrared database records to and from fixed-layout little-endian byte blocks. An
 * IRDBCOMMAND is 392 bytes: base command fields, numeric fields, then three fixed-width ASCII text
 * fields at offsets 36, 116 and 136. IRDBBUFFER reads an 8-byte count header followed by twelve
 * consecutive IRDBCOMMAND blocks. IRDBHEADERBUFFER reads the same count header followed by one
 * IRDBHEADER.
 */
using System;
using System.Text;

namespace FenmeTix.NET {
	public class IRDBCOMMAND:FenmeTixCommand {
		public int number;
		public byte relais;
		public byte type;
		public byte action_type;
		public byte action_len;
		public int remote_num;
		public int command_num;
		public uint ip;
		public ushort port;
		public string remote;
		public string command;
		public string action;

		public IRDBCOMMAND(byte netcommand):base(netcommand) {
		}

		public override byte[] toByte() {
			// The size is 36 bytes of fixed fields plus text widths 80+20+256. A null string
			// leaves its region as the zeros from array allocation.
			byte[] ret=new byte[392];
			ret[0]=netcommand;
			ret[1]=mode;
			toByteArray(ret,2,timeout);
			toByteArray(ret,4,adress);
			toByteArray(ret,8,protocol_version);
			toByteArray(ret,12,number);
			ret[16]=relais;
			ret[17]=type;
			ret[18]=action_type;
			ret[19]=action_len;
			toByteArray(ret,20,remote_num);
			toByteArray(ret,24,command_num);
			toByteArray(ret,28,ip);
			toByteArray(ret,32,port);
      if(remote!=null) {
        toByteArray(ret,36,remote,80);
      }
      if(command!=null) {
        toByteArray(ret,116,command,20);
      }
      if(action!=null) {
        toByteArray(ret,136,action,256);
      }
			return ret;
		}

		/// <summary>
		/// Parsing starts at pos but never reads bytes 0 to 11, so the base fields that toByte
		/// writes there are not filled in here.
		/// </summary>
		public IRDBCOMMAND(byte[] source,int pos) {
			ASCIIEncoding m=new ASCIIEncoding();

			// Little-endian: pos+12 is the least significant byte, so bytes 01 02 00 00 give 513.
			number=source[pos+15]*256*256*256+source[pos+14]*256*256+source[pos+13]*256+source[pos+12];
			relais=source[pos+16];
			type=source[pos+17];
			action_type=source[pos+18];
			action_len=source[pos+19];
			remote_num=source[pos+23]*256*256*256+source[pos+22]*256*256+source[pos+21]*256+source[pos+20];
			command_num=source[pos+27]*256*256*256+source[pos+26]*256*256+source[pos+25]*256+source[pos+24];
			ip=(uint)(source[pos+31]*256*256*256+source[pos+30]*256*256+source[pos+29]*256+source[pos+28]);
			port=(ushort)(source[pos+33]*256+source[pos+32]);
			remote=m.GetString(source,pos+36,80).Trim();
			command=m.GetString(source,pos+116,20).Trim();
			action=m.GetString(source,pos+136,256).Trim();
		}

	}

	public class IRDBSTATUS {
		public string memsize;
		public string flashsize;
		public string remotes;
		public string commands;
		public string actions;

		/// <summary>
		/// source must hold at least 64 bytes: a 32-byte field, then four 8-byte ASCII fields.
		/// </summary>
		public IRDBSTATUS(byte[] source) {
			ASCIIEncoding m=new ASCIIEncoding();
			memsize=m.GetString(source,0,32).Trim();
			flashsize=m.GetString(source,32,8).Trim();
			remotes=m.GetString(source,40,8).Trim();
			commands=m.GetString(source,48,8).Trim();
			actions=m.GetString(source,56,8).Trim();

		}
	}
	
	public class IRDBBUFFER {
		public short offset;
		public short count_buffer;
		public short count_total;
		public short count_remaining;
		public IRDBCOMMAND[] irdb;

		public IRDBBUFFER(byte[] source) {
			// Exactly 12 records are parsed whatever count_buffer says, so source needs at least
			// 8+12*392 = 4712 bytes.
			irdb=new IRDBCOMMAND[12];
			offset=(short)(source[1]*256+source[0]);
			count_buffer=(short)(source[3]*256+source[2]);
			count_total=(short)(source[5]*256+source[4]);
			count_remaining=(short)(source[7]*256+source[6]);
			int p=8;
			for(int i=0;i<12;++i) {
				irdb[i]=new IRDBCOMMAND(source,p);
				p+=392;
			}
		}
	}
	public class IRDBHEADERBUFFER {
		public short offset;
		public short count_buffer;
		public short count_total;
		public short count_remaining;
		public IRDBHEADER header;

		public IRDBHEADERBUFFER(byte[] source) {
			offset=(short)(source[1]*256+source[0]);
			count_buffer=(short)(source[3]*256+source[2]);
			count_total=(short)(source[5]*256+source[4]);
			count_remaining=(short)(source[7]*256+source[6]);
			header=new IRDBHEADER(source,8);
		}
	}

}
