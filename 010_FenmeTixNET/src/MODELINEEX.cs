/*
 * Holds the mode and feature data of one device entry, decoded from a raw status buffer whose
 * total length selects the layout. The buffer's first byte is an entry index j. Each recognised
 * length (273, 289, 353, 369, 497, 785, 1393) equals 1 + 16 * stride, with strides 17, 18, 22, 23,
 * 31, 49 and 87. Fields are read at fixed offsets from k = stride * j. Older layouts fill fewer
 * fields and leave the rest at defaults. Each recognised layout clears the four remote and command
 * strings. The parameterless constructor only allocates arrays, for decoders that fill fields one
 * by one.
 */
using System;

namespace FenmeTix.NET
{
	/// <summary>
	/// Description of MODELINEEX.
	/// </summary>
	public class MODELINEEX
	{
		public uint send_mask;
		public byte device_mode;
		public byte extended_mode;
		public byte extended_mode2;
		public ushort switch_mode;
		public ushort switch_mode2;
		public uint features;
		public uint features2;
		public uint features3;
		public uint features4;

		public byte[] extended_mode_ex;
		public byte[] extended_mode_ex2;
		public byte[] rs232_mode;
		public byte[] status_mode;
		public byte[] status_value;
		public byte[] status_flags;

		public byte extended_mode3;
		public byte extended_mode4;
		
		public string version;
		public string remote;
		public string command;
		public string remote2;
		public string command2;
		public byte[] poweron_mac;
		public string lanversion;

		public MODELINEEX(byte[] source)
		{
			int i, j, k;
			poweron_mac = new byte[6];			
			extended_mode_ex = new byte[8];
			extended_mode_ex2 = new byte[8];
			rs232_mode = new byte[16];
			status_mode = new byte[6];
			status_value = new byte[6];
			status_flags = new byte[2];

			System.Text.ASCIIEncoding asciiEncoding = new System.Text.ASCIIEncoding();
			
			j = source[0];
			// 273 = 1 + 16*17. With j = 3, k = 51, so device_mode comes from byte 56 and the
			// 8-byte version from bytes 59 to 66.
			if (source.Length == 273)
			{
				k = 17 * j;
				device_mode = source[k+5];
				// Two bytes, low first, so only the low 16 bits of send_mask can be nonzero.
				send_mask = (uint)(source[k+7]*256 | source[k+6]); 
				version = asciiEncoding.GetString(source,k+8,8).Trim();
				// A version starting with NUL counts as absent. An all-whitespace field trims to
				// an empty string and is kept as such.
				if (version.Length > 0 && version[0] == 0) version = "";
				remote = "";
				command = "";
				remote2 = "";
				command2 = "";
			}
			if (source.Length == 289)
			{
				k = 18 * j;
				device_mode = source[k+5];
				send_mask = (uint)(source[k+7]*256 | source[k+6]);
				extended_mode = source[k+18];
				version = asciiEncoding.GetString(source,k+8,8).Trim();
				if (version.Length > 0 && version[0] == 0) version = "";
				remote = "";
				command = "";
				remote2 = "";
				command2 = "";
			}
			if (source.Length == 353)
			{
				k = 22 * j;
				device_mode = source[k+5];
				send_mask = (uint)(source[k+7]*256 | source[k+6]); 
				extended_mode = source[k+18];
				// The four feature bytes at k+19 to k+22 are little-endian, so bytes 01 00 00 02
				// give 0x02000001.
				features = (uint)(source[k+22]*0x1000000 | source[k+21]*0x10000 | source[k+20]*256 | source[k+19]);
				version = asciiEncoding.GetString(source,k+8,8).Trim();
				if (version.Length > 0 && version[0] == 0) version = "";
				remote = "";
				command = "";
				remote2 = "";
				command2 = "";
			}
			if (source.Length == 369)
			{
				k = 23 * j;
				device_mode = source[k+5];
				send_mask = (uint)(source[k+7]*256 | source[k+6]); 
				extended_mode = source[k+18];
				extended_mode2 = source[k+23];
				features = (uint)(source[k+22]*0x1000000 | source[k+21]*0x10000 | source[k+20]*256 | source[k+19]);
				version = asciiEncoding.GetString(source,k+8,8).Trim();
				if (version.Length > 0 && version[0] == 0) version = "";
				remote = "";
				command = "";
				remote2 = "";
				command2 = "";
			}
			if (source.Length == 497)
			{
				k = 31 * j;
				device_mode = source[k+5];
				send_mask = (uint)(source[k+7]*256 | source[k+6]);
				extended_mode = source[k+18];
				extended_mode2 = source[k+23];
				features = (uint)(source[k+22]*0x1000000 | source[k+21]*0x10000 | source[k+20]*256 | source[k+19]);
				version = asciiEncoding.GetString(source,k+8,8).Trim();
				if (version.Length > 0 && version[0] == 0) version = "";
				remote = "";
				command = "";
				remote2 = "";
				command2 = "";
				// This layout carries only the first two of the eight extended_mode_ex bytes; the
				// rest keep their zero default.
				for (i=0; i <= 1; i++)
				{
					extended_mode_ex[i] = source[k+24+i];
				}
				for (i=0; i <= 5; i++)
				{
					poweron_mac[i] = source[k+26+i];
				}
			}
			// From this layout on, extended_mode moves to k+8 and the version to k+18. Features to
			// features4 become four consecutive little-endian words at k+28 to k+43.
			if (source.Length == 785)
			{
				k = 49 * j;
				device_mode = source[k+5];
				send_mask = (uint)(source[k+7]*256 | source[k+6]); 
				extended_mode = source[k+8];
				extended_mode2 = source[k+9];
				switch_mode = 0;
				switch_mode2 = 0;
				features = (uint)(source[k+31]*0x1000000 | source[k+30]*0x10000 | source[k+29]*256 | source[k+28]);
				features2 = (uint)(source[k+35]*0x1000000 | source[k+34]*0x10000 | source[k+33]*256 | source[k+32]);
				features3 = (uint)(source[k+39]*0x1000000 | source[k+38]*0x10000 | source[k+37]*256 | source[k+36]);
				features4 = (uint)(source[k+43]*0x1000000 | source[k+42]*0x10000 | source[k+41]*256 | source[k+40]);
				extended_mode3 = 0;
				extended_mode4 = 0;

				version = asciiEncoding.GetString(source,k+18,8).Trim();
				if (version.Length > 0 && version[0] == 0) version = "";
				remote = "";
				command = "";
				remote2 = "";
				command2 = "";
				
				for (i=0; i <= 7; i++)
				{
					extended_mode_ex[i] = source[k+10+i];
				}				
				for (i=0; i <= 5; i++)
				{
					poweron_mac[i] = source[k+44+i];
				}
			}

			// 1393 = 1 + 16*87. The 785-byte fields stay at the same offsets. Added after them are
			// the second extended-mode block, the status bytes, and 16 RS-232 mode bytes ending at
			// k+87.
			if (source.Length == 1393)
			{
				k = 87 * j;
				device_mode = source[k+5];
				send_mask = (uint)(source[k+7]*256 | source[k+6]); 
				extended_mode = source[k+8];
				extended_mode2 = source[k+9];
				switch_mode = 0;
				switch_mode2 = 0;
				features = (uint)(source[k+31]*0x1000000 | source[k+30]*0x10000 | source[k+29]*256 | source[k+28]);
				features2 = (uint)(source[k+35]*0x1000000 | source[k+34]*0x10000 | source[k+33]*256 | source[k+32]);
				features3 = (uint)(source[k+39]*0x1000000 | source[k+38]*0x10000 | source[k+37]*256 | source[k+36]);
				features4 = (uint)(source[k+43]*0x1000000 | source[k+42]*0x10000 | source[k+41]*256 | source[k+40]);
				extended_mode3 = 0;
				extended_mode4 = 0;

				version = asciiEncoding.GetString(source,k+18,8).Trim();
				if (version.Length > 0 && version[0] == 0) version = "";
				remote = "";
				command = "";
				remote2 = "";
				command2 = "";
				
				for (i=0; i <= 7; i++)
				{
					extended_mode_ex[i] = source[k+10+i];
				}				
				for (i=0; i <= 5; i++)
				{
					poweron_mac[i] = source[k+44+i];
				}
				for (i=0; i <= 7; i++)
				{
					extended_mode_ex2[i] = source[k+50+i];
				}				
				for (i=0; i <= 5; i++)
				{
					status_mode[i] = source[k+58+i];
				}
				for (i=0; i <= 5; i++)
				{
					status_value[i] = source[k+64+i];
				}
				for (i=0; i <= 1; i++)
				{
					status_flags[i] = source[k+70+i];
				}
				for (i=0; i <= 15; i++)
				{
					rs232_mode[i] = source[k+72+i];
				}
			}
		}

		/// <summary>
		/// Scalars stay zero and strings null. The network decoders write into these arrays element
		/// by element, so the arrays must exist before decoding.
		/// </summary>
		public MODELINEEX()
		{
			extended_mode_ex = new byte[8];
			extended_mode_ex2 = new byte[8];
			rs232_mode = new byte[16];
			poweron_mac = new byte[6];			
			status_mode = new byte[6];
			status_value = new byte[6];
			status_flags = new byte[2];
		}
	}
}
