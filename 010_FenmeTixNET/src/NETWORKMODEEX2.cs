/*
 * Decodes a network mode block into a 16-by-8 grid of MODELINEEX entries indexed [entry, device].
 * A 12-byte header gives a little-endian address, an offset, a device count and eight device
 * address bytes. Up to eight devices follow, each as 16 consecutive 248-byte entries. The count
 * field keeps the raw header value even when more than eight devices are announced.
 */
using System;

namespace FenmeTix.NET
{
	/// <summary>
	/// Description of NETWORKMODEEX2.
	/// </summary>
	public class NETWORKMODEEX2
	{
		public ushort adress;
		public byte offset;
		public byte count;
		public byte[] dev_adr;
		
		public MODELINEEX[,] stat;
		
		public NETWORKMODEEX2(byte[] source)
		{
			int i,j,k,l,max;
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
			
			// Capping at 8 keeps the loop inside the grid's 8 device columns. With a count of 10,
			// max is 8 and devices past the eighth are not read.
			if (max > 8) max = 8;
			
			// read dev_adr
			k = m+4;
			for (i=0; i <= 7; i++) 
			{
				dev_adr[i] = source[k+i];
			}
			
			// Entry n of device d starts at 12 + (16*d + n) * 248. For device 1, entry 2 that is
			// 12 + 18*248 = 4476.
			k = m+12;
			for (i=0; i < max; i++) 
			{
				for (j=0; j <= 15; j++)
				{
					// Only two bytes feed send_mask here, so it holds at most 16 bits. The bytes
					// at k+2, k+3 and k+7 are not read.
					stat[j,i].send_mask = (ushort)(source[k+1]*256 | source[k]);
					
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
					
					stat[j,i].version = asciiEncoding.GetString(source,k+36,8).Trim();
					if (stat[j,i].version.Length > 0 && stat[j,i].version[0] == 0) stat[j,i].version = "";
					// The 80-byte remote text starts at k+46, after the version field at k+36 to
					// k+43.
					stat[j,i].remote = asciiEncoding.GetString(source,k+46,80).Trim();
					if (stat[j,i].remote[0] == 0) stat[j,i].remote = "";
					stat[j,i].command = asciiEncoding.GetString(source,k+126,20).Trim();
					if (stat[j,i].command[0] == 0) stat[j,i].command = "";
					
					stat[j,i].remote2 = asciiEncoding.GetString(source,k+146,80).Trim();
					if (stat[j,i].remote2[0] == 0) stat[j,i].remote2 = "";
					stat[j,i].command2 = asciiEncoding.GetString(source,k+226,20).Trim();
					if (stat[j,i].command2[0] == 0) stat[j,i].command2 = "";
					
					for (l=0; l <= 5; l++)
					{
						stat[j,i].poweron_mac[l] = source[k+226+l];
					}
					
					k += 248;
				}
			}
		}
	}
	
}
