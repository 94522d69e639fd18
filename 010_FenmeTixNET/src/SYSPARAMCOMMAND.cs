/*
 * Builds a 211-byte system-parameter packet. IP strings go through IPStringToByte, the wake MAC
 * string becomes six bytes, and eight relay LED values are bit-packed into one byte and a 32-bit
 * word. checkValues tests the same IP fields whose failure makes toByte return null.
 */
using System;

namespace FenmeTix.NET
{
	public class SYSPARAMCOMMAND : FenmeTixCommand
    {
		public string[] access_ip;
		public string[] access_mask;
		public byte broadcast_relay;
		public string udp_str_adr;
		public ushort udp_port;
		public string wakeonlan_mac;
		public string password;            
		public byte tz;
		public string ntp_ip;
		public string[] ir_relay_from;
		public string[] ir_relay_to;
		public byte[] ir_relay_led;

		public SYSPARAMCOMMAND(byte netcommand) : base(netcommand)
		{
			access_ip=new string[8];
			access_mask=new string[8];
			ir_relay_from=new string[16];
			ir_relay_to=new string[8];
			ir_relay_led=new byte[8];

			size=211;
		}

        public bool checkValues()
        {
			int i;
			for (i=0; i<=7; i++)
			{
				byte[] source=IPStringToByte(this.access_ip[i]);
				if (source==null)
					return(false);
				source=IPStringToByte(this.access_mask[i]);
				if (source==null)
					return(false);
			}
			for (i=0; i<=15; i++)
			{
				byte[] source=IPStringToByte(this.ir_relay_from[i]);
				if (source==null)
					return(false);
			}
			for (i=0; i<=7; i++)
			{
				byte[] source=IPStringToByte(this.ir_relay_to[i]);
				if (source==null)
					return(false);
			}

			byte[] source1=IPStringToByte(this.udp_str_adr);
			if (source1==null)
				return(false);

			source1=IPStringToByte(this.ntp_ip);
			if (source1==null)
				return(false);

			return(true);
		}

        public override byte[] toByte()
        {
			byte[] bData=new byte[8+4+4*8+4*8+4*16+4*8+4+6+12+1+4+1+2+1+4+4];

			bData[0]=netcommand;
			bData[1]=mode;
			toByteArray(bData, 2, this.timeout);
			toByteArray(bData, 4, this.adress);

			toByteArray(bData, 8, this.protocol_version);

			byte[] source;

			// From byte 12 the layout is 8 access IPs, 8 masks, 16 relay-from and 8 relay-to
			// addresses, 4 bytes each (12–171). Then come the UDP address at 172, MAC at 176,
			// password at 182, broadcast relay at 194, the packed byte at 199, the UDP port at
			// 200, tz at 202, NTP at 203 and the packed word at 207–210.
			int offset=12;
			for (int i=0; i<=7; i++)
			{
				source=IPStringToByte(this.access_ip[i]);
				if (source==null)
					return(null);
				Array.Copy(source, 0, bData, offset, 4);
				offset+=4;
			}

			for (int i=0; i<=7; i++)
			{
				source=IPStringToByte(this.access_mask[i]);
				if (source==null)
					return(null);
				Array.Copy(source, 0, bData, offset, 4);
				offset+=4;
			}

			for (int i=0; i<=15; i++)
			{
				source=IPStringToByte(this.ir_relay_from[i]);
				if (source==null)
					return(null);
				Array.Copy(source, 0, bData, offset, 4);
				offset+=4;
			}

			for (int i=0; i<=7; i++)
			{
				source=IPStringToByte(this.ir_relay_to[i]);
				if (source==null)
					return(null);
				Array.Copy(source, 0, bData, offset, 4);
				offset+=4;
			}

			source=IPStringToByte(this.udp_str_adr);
			if (source==null)
				return(null);
			Array.Copy(source, 0, bData, offset, 4);
			offset+=4;

			// Separators are stripped from wakeonlan_mac itself, so this call changes the field.
			// An empty string leaves bytes 176–181 zero, and a null one throws on Replace.
			if (this.wakeonlan_mac!="")
			{
				this.wakeonlan_mac=this.wakeonlan_mac.Replace(":", "");
				this.wakeonlan_mac=this.wakeonlan_mac.Replace(".", "");
				this.wakeonlan_mac=this.wakeonlan_mac.Replace("-", "");
				for (int i=0; i<=5; i++)
				{
					bData[offset] = Convert.ToByte(this.wakeonlan_mac.Substring(i*2, 2), 16);
					offset++;
				}
			}
			else
			{
				offset+=6;
			}

			toByteArray(bData, offset, this.password, 12);
			offset+=12;

			bData[offset]=this.broadcast_relay;
			// The 4-byte slot after the broadcast relay byte stays zero.
			offset+=1+4;


			byte element_33;

			UInt32 uintAll=0x00;
			element_33=0;
			// Entries 0–5 take five bits each, filling bits 0–29 of uintAll. Entry 6 is split: its
			// low two bits go to bits 30–31 and its bits 2–4 to bits 5–7 of element_33. Entry 7 is
			// ORed into the low bits of element_33. With entry 6 = 29 (11101b), bit 30 is set and
			// element_33 becomes 0xE0; entry 7 = 3 then gives 0xE3.
			for (int i=0; i<=7; i++)
			{
				if (i<6)
					uintAll |= ((UInt32)this.ir_relay_led[i] << (5*i));
				if (i==6)
				{
					uintAll |= ((UInt32)(this.ir_relay_led[i] & 0x03) << 30);
					element_33 = (byte)((this.ir_relay_led[i] & 28)<<3);
				}
				if (i==7)
				{
					element_33 |= (byte)this.ir_relay_led[i];
				}
			}

			bData[offset]=element_33;
			offset+=1;

			toByteArray(bData, offset, this.udp_port);
			// Swapping the two bytes that toByteArray wrote reverses the port's byte order in the
			// packet.
			byte temp1=bData[offset];
			bData[offset]=bData[offset+1];
			bData[offset+1]=temp1;
			offset+=2;

			bData[offset]=this.tz;
			offset+=1;

			source=IPStringToByte(this.ntp_ip);
			if (source==null)
				return(null);
			Array.Copy(source, 0, bData, offset, 4);
			offset+=4;

			// The packed word is written most significant byte first.
			bData[offset+0]=(byte)((uintAll >> 24) & 0xFF);
			bData[offset+1]=(byte)((uintAll >> 16) & 0xFF);
			bData[offset+2]=(byte)((uintAll >> 8) & 0xFF);
			bData[offset+3]=(byte)(uintAll & 0xFF);
			offset+=4;

			return(bData);
        }
    }
}
