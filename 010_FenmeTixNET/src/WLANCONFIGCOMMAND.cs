/*
 * Builds a 146-byte WLAN configuration packet. IP address and netmask are required: checkValues
 * rejects them when empty or unparsable, and toByte returns null if IPStringToByte fails for
 * either. Gateway and NTP server are optional and left zero when they do not convert.
 */
using System;

namespace FenmeTix.NET
{
	public class WLANCONFIGCOMMAND : FenmeTixCommand
    {
		public string ip_adr;
		public string ip_netmask;
		public string ip_gateway;
		public string ntp_server;
		public byte dhcp_flag;
		public string wpa_key;
		public string wlan_ssid;
		public byte wlan_channel;
		public byte wlan_speed;
		public byte wlan_power;
		public byte wlan_mode;
		public byte wlan_security;
		public byte timezone;

        public bool checkValues()
        {
			if (this.ip_adr=="")
			return(false);

			byte[] source=IPStringToByte(this.ip_adr);
			if (source==null)
				return(false);

			if (this.ip_netmask=="")
				return(false);
			source=IPStringToByte(this.ip_netmask);
			if (source==null)
				return(false);

			return(true);
		}

		public WLANCONFIGCOMMAND(byte netcommand) : base(netcommand)
		{
			size=146;
		}
        public override byte[] toByte()
        {
			byte[] source;
			byte[] bData=new byte[146];

			bData[0]=netcommand;
			bData[1]=mode;

			toByteArray(bData, 2, this.timeout);
			toByteArray(bData, 4, this.adress);

			toByteArray(bData, 8, this.protocol_version);

			// Address goes at 19–22, netmask at 23–26, gateway at 27–30, NTP at 31–34 and the DHCP
			// flag at 35. The WPA key fills 36–99 and the SSID 100–131, channel, speed, power,
			// mode and security take 132–136, and timezone sits at 139. Bytes 137–138 and 140–145
			// are never written and stay zero.
			source=IPStringToByte(this.ip_adr);
			if (source==null)
				return(null);
			Array.Copy(source, 0, bData, 19, 4);

			source=IPStringToByte(this.ip_netmask);
			if (source==null)
				return(null);
			Array.Copy(source, 0, bData, 23, 4);

			source=IPStringToByte(this.ip_gateway);
			if (source!=null)
				Array.Copy(source, 0, bData, 27, 4);

			source=IPStringToByte(this.ntp_server);
			if (source!=null)
				Array.Copy(source, 0, bData, 31, 4);

			bData[35+0]=dhcp_flag;

			toByteArray(bData, 36, this.wpa_key, 64);
			toByteArray(bData, 100, this.wlan_ssid, 32);
			bData[132]=this.wlan_channel;
			bData[133]=this.wlan_speed;
			bData[134]=this.wlan_power;
			bData[135]=this.wlan_mode;
			bData[136]=this.wlan_security;
			bData[139]=this.timezone;

			return(bData);
        }
    }
}
