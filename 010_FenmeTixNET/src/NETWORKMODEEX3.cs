/*
 * Decodes the newer stream layout into a 16-by-8 grid of MODELINEEX entries. The header and the
 * first 36 bytes of each entry match NETWORKMODEEX2. The second extended-mode block, status bytes
 * and RS-232 bytes come next, pushing the text fields later. The entry size is not fixed: it is
 * derived from the caller-supplied total length len. Only 294-byte entries carry a LAN version
 * string.
 */
using System;

namespace FenmeTix.NET
{
	/// <summary>
	/// Description of NETWORKMODEEX3 (new Stream.ini in Serial XXL).
	/// </summary>
	public class NETWORKMODEEX3
	{

		public ushort adress;
		public byte offset;
		public byte count;
		public byte[] dev_adr;
		
		public MODELINEEX[,] stat;

		public NETWORKMODEEX3(byte[] source, int len)
		{
			int i, j, k, l, max, length;
			byte m = 0;
			
			System.Text.ASCIIEncoding asciiEncoding = new System.Text.ASCIIEncoding();
	
			dev_adr = new byte[8];
			
			stat = new MODELINEEX[16,8];
			for (i=0; i <= 15; i++)
			{
				for (j=0; j <= 7; j++)
				{
					stat[i,j] = new MODELINEEX();
				}
			}
	
			adress = (ushort)(source[m+1]*256 | source[m]);
			offset = source[m+2];
			max = count = source[m+3];
			
			if (max > 8) max = 8;

			// read dev_adr
			k = m+4;
			for (i=0; i <= 7; i++) 
			{
				dev_adr[i] = source[k+i];
			}

			// Dividing by 128 (16 entries times 8 devices) gives the entry size for a full block.
			// A single device gives too small a result. For example, 16 entries of 294 bytes make
			// len 4716, and 4704/128 is 36 after integer division, which is then remapped.
			// Likewise 16 entries of 284 bytes give 4544/128 = 35.
			length = (len-12)/128;
			if (length == 36) length = 294;		// lan controller with IP stack (ethernet, wifi, controller xl, xxl, multistream)
			if (length == 35) length = 284;		// i/o controller multistream

			k = m+12;
			for (i=0; i < max; i++) 
			{
				for (j=0; j <= 15; j++)
				{
					stat[j,i].send_mask = (ushort)(source[k+1]*256 | source[k+0]);
					
					stat[j,i].device_mode = source[k+4];
					stat[j,i].extended_mode = source[k+5];
					stat[j,i].extended_mode2 = source[k+6];
					stat[j,i].switch_mode = (ushort)(source[k+9]*256 | source[k+8]);
					stat[j,i].switch_mode2 = (ushort)(source[k+11]*256 | source[k+10]);
					
					stat[j,i].features = (uint)(source[k+15]*0x1000000 | source[k+14]*0x10000 | source[k+13]*256 | source[k+12]);
					stat[j,i].features2 = (uint)(source[k+19]*0x1000000 | source[k+18]*0x10000 | source[k+17]*256 | source[k+16]);
					stat[j,i].features3 = (uint)(source[k+23]*0x1000000 | source[k+22]*0x10000 | source[k+21]*256 | source[k+20]);
					stat[j,i].features4 = (uint)(source[k+27]*0x1000000 | source[k+26]*0x10000 | source[k+25]*256 | source[k+24]);
					for (l=0; l <= 7; l++)
					{
						stat[j,i].extended_mode_ex[l] = source[k+28+l];
					}
					for (l=0; l <= 7; l++)
					{
						stat[j,i].extended_mode_ex2[l] = source[k+36+l];
					}
					
					for (l=0; l <= 5; l++)
					{
						stat[j,i].status_mode[l] = source[k+44+l];
					}
					for (l=0; l <= 5; l++)
					{
						stat[j,i].status_value[l] = source[k+50+l];
					}
					for (l=0; l <= 1; l++)
					{
						stat[j,i].status_flags[l] = source[k+56+l];
					}
					for (l=0; l <= 15; l++)
					{
						stat[j,i].rs232_mode[l] = source[k+58+l];
					}
					
					
					
					// The version now sits at k+74, after the 16 RS-232 bytes at k+58 to k+73.
					stat[j,i].version = asciiEncoding.GetString(source,k+58+16,8).Trim();
					if (stat[j,i].version.Length > 0 && stat[j,i].version[0] == 0) stat[j,i].version = "";
					stat[j,i].remote = asciiEncoding.GetString(source,k+68+16,80).Trim();
					if (stat[j,i].remote[0] == 0) stat[j,i].remote = "";
					stat[j,i].command = asciiEncoding.GetString(source,k+148+16,20).Trim();
					if (stat[j,i].command[0] == 0) stat[j,i].command = "";
					
					stat[j,i].remote2 = asciiEncoding.GetString(source,k+168+16,80).Trim();
					if (stat[j,i].remote2[0] == 0) stat[j,i].remote2 = "";
					stat[j,i].command2 = asciiEncoding.GetString(source,k+248+16,20).Trim();
					if (stat[j,i].command2[0] == 0) stat[j,i].command2 = "";
					
					for (l=0; l <= 5; l++)
					{
						stat[j,i].poweron_mac[l] = source[k+248+16+l];
					}
					// Only 294-byte entries hold the 10-byte LAN version at k+284. For other sizes
					// lanversion stays null, which HARDWAREINFO turns into an empty string.
					if (length == 294)
					{
						stat[j,i].lanversion = asciiEncoding.GetString(source,k+268+16,10).Trim();
					}
					// Stepping by the derived size puts entry n of device d at 12 + (16*d + n) *
					// length.
					k += length;
				}
			}
		}
	}
	
}
