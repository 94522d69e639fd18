/*
 * Turns fixed-layout byte buffers from a device into objects with readable fields, and defines the
 * flag and code constants that go with them. Each parsing class reads its fields at fixed
 * positions in its constructor. Multi-byte integers are little-endian everywhere except
 * SYSPARMSTATUSBUFFER, which reads its port and LED word big-endian. IP addresses become dotted
 * decimal strings and MAC addresses become dash-separated hex. REMOTEBUFFER and FIRMWAREBUFFER
 * build a list that arrives in pages: the constructor takes the first page, extend takes each
 * later one, and next_offset says where the following page starts.
 */
using System;
using System.Text;



namespace FenmeTix.NET
{
    /// <summary>
    /// Decodes a system parameter block packed with no gaps. It holds 8 access IPs, 8 masks, 16
    /// relay-from and 8 relay-to addresses, and one UDP address, all 4 bytes each. Then come a
    /// 6-byte MAC, a 12-byte password, the broadcast relay byte, one byte of extra LED bits, a
    /// 2-byte port, the tz byte, a 4-byte NTP address and a 4-byte LED word. That is 195 bytes in
    /// all.
    /// </summary>
    public class SYSPARMSTATUSBUFFER
    {
        public string[] access_ip;
        public string[] access_mask;
        public string[] ir_relay_from;
        public string[] ir_relay_to;
        /// <summary>
        /// Eight 5-bit values, each 0..31, unpacked from the trailing 32-bit LED word plus the
        /// extra byte read just before the port.
        /// </summary>
        public byte[] ir_relay_led;
        public string udp_str_adr;
        public string wakeonlan_mac;
        public string password;
        public byte broadcast_relay;
        /// <summary>
        /// Stays null when both port bytes are zero, because it is assigned only for a nonzero
        /// value.
        /// </summary>
        public string udp_port;
        public byte tz;
        public string ntp_ip;


        /// <summary>
        /// The offset advances by each field's width in order, so source must hold at least 195
        /// bytes or indexing throws IndexOutOfRangeException.
        /// </summary>
        public SYSPARMSTATUSBUFFER(byte[] source)
        {
            int offset, i;
            uint temp;
            byte temp2;
            string str;
            System.Text.ASCIIEncoding enc = new System.Text.ASCIIEncoding();

            access_ip = new string[8];
            access_mask = new string[8];
            ir_relay_from = new string[16];
            ir_relay_to = new string[8];
            ir_relay_led = new byte[8];

            offset = 0;

            for (i = 0; i <= 7; i++)
            {
                access_ip[i] = (source[offset]).ToString() + "." + (source[offset + 1]).ToString() + "." + (source[offset + 2]).ToString() + "." + (source[offset + 3]).ToString();
                if (access_ip[i] == "0.0.0.0")
                {
                    access_ip[i] = "";
                }
                offset += 4;
            }

            for (i = 0; i <= 7; i++)
            {
                access_mask[i] = (source[offset]).ToString() + "." + (source[offset + 1]).ToString() + "." + (source[offset + 2]).ToString() + "." + (source[offset + 3]).ToString();
                if (access_mask[i] == "0.0.0.0")
                {
                    access_mask[i] = "";
                }
                offset += 4;
            }

            // Sixteen relay-from entries against eight relay-to entries, so the offset moves 64
            // bytes here and 32 in the next loop.
            for (i = 0; i <= 15; i++)
            {
                ir_relay_from[i] = (source[offset]).ToString() + "." + (source[offset + 1]).ToString() + "." + (source[offset + 2]).ToString() + "." + (source[offset + 3]).ToString();
                if (ir_relay_from[i] == "0.0.0.0")
                {
                    ir_relay_from[i] = "";
                }
                offset += 4;
            }

            for (i = 0; i <= 7; i++)
            {
                ir_relay_to[i] = (source[offset]).ToString() + "." + (source[offset + 1]).ToString() + "." + (source[offset + 2]).ToString() + "." + (source[offset + 3]).ToString();
                if (ir_relay_to[i] == "0.0.0.0")
                {
                    ir_relay_to[i] = "";
                }
                offset += 4;
            }

            udp_str_adr = (source[offset]).ToString() + "." + (source[offset + 1]).ToString() + "." + (source[offset + 2]).ToString() + "." + (source[offset + 3]).ToString();
            if (udp_str_adr == "0.0.0.0")
            {
                udp_str_adr = "";
            }
            offset += 4;

            wakeonlan_mac = "";
            // The {0:X02} format gives two uppercase hex digits per byte, and dashes go only
            // between bytes, so 0x0A, 0x1B, ... gives "0A-1B-..." with five dashes.
            for (i = 0; i <= 5; i++)
            {
                str = String.Format("{0:X02}", source[offset + i]);
                wakeonlan_mac += str;
                if (i < 5)
                {
                    wakeonlan_mac += "-";
                }
            }
            if (wakeonlan_mac == "00-00-00-00-00-00")
            {
                wakeonlan_mac = "";
            }
            offset += 6;

            // Twelve bytes are decoded as ASCII and Trim removes surrounding whitespace; the
            // offset always moves the full 12 bytes, whatever the text length.
            password = enc.GetString(source, offset, 12).Trim();
            offset += 12;

            broadcast_relay = source[offset];
            offset++;

            // Held until the end because its bits feed ir_relay_led[6] and ir_relay_led[7].
            temp2 = source[offset];
            offset++;

            // Big-endian, high byte first: bytes 0x1F, 0x90 give 31*256 + 144 = 8080.
            temp = ((uint)(source[offset] * 256 + source[offset + 1]));
            if (temp != 0)
            {
                udp_port = temp.ToString();
            }
            offset += 2;

            tz = source[offset];
            offset++;

            ntp_ip = (source[offset]).ToString() + "." + (source[offset + 1]).ToString() + "." + (source[offset + 2]).ToString() + "." + (source[offset + 3]).ToString();
            if (ntp_ip == "0.0.0.0")
            {
                ntp_ip = "";
            }
            offset += 4;

            // The LED word is read big-endian into 32 bits. Each division by 32 shifts the next
            // 5-bit group down, so the six groups below use bits 0..29.
            temp = ((uint)(source[offset] * 16777216 + source[offset + 1] * 65536 + source[offset + 2] * 256 + source[offset + 3]));
            ir_relay_led[0] = (byte)(temp & 0x01F);
            temp /= 32;
            ir_relay_led[1] = (byte)(temp & 0x01F);
            temp /= 32;
            ir_relay_led[2] = (byte)(temp & 0x01F);
            temp /= 32;
            ir_relay_led[3] = (byte)(temp & 0x01F);
            temp /= 32;
            ir_relay_led[4] = (byte)(temp & 0x01F);
            temp /= 32;
            ir_relay_led[5] = (byte)(temp & 0x01F);
            temp /= 32;
            // After six shifts only bits 30 and 31 remain, a value of 0..3. These are ORed with
            // temp2's top three bits, which dividing by 8 moves to bits 2..4. For temp2 = 0xA3,
            // (0xA3 & 0xE0)/8 = 0x14, so with remaining bits 1 this entry is 0x15 = 21, and the
            // next one is 0xA3 & 0x1F = 3.
            ir_relay_led[6] = (byte)((byte)(temp & 0x01F) | (byte)((temp2 & 0xE0) / 8));
            ir_relay_led[7] = (byte)(temp2 & 0x1F);
        }
    }


    /// <summary>
    /// Plain holder with no constructor, so every field keeps its default of zero or null until
    /// something assigns it.
    /// </summary>
    public class MODELINE
    {
        public UInt32 send_mask;
        public byte device_mode;
        public byte extended_mode;
        public byte extended_mode2;
        public UInt16 switch_mode;
        public UInt16 switch_mode2;
        public UInt32 features;
        public byte extended_mode3;
        public byte extended_mode4;
        public string version;
        public string remote;
        public string command;
        public string remote2;
        public string command2;
    }

    /// <summary>
    /// Reads LAN status at fixed positions. Because offset starts at -8, the effective indices run
    /// from 1 to 20. So source[0] and source[2] are not read, and source must hold at least 21
    /// bytes.
    /// </summary>
    public class LANSTATUSBUFFER
    {
        public string ip_adr;
        public string ip_netmask;
        public string ip_gateway;
        public byte dhcp_flag;
        public byte speed_flag;
        public string mac_adr;

        public LANSTATUSBUFFER(byte[] source)
        {
            int offset = -8;

            // Byte 1 carries two flags. Bit 0 becomes dhcp_flag, and bit 1 divided by 2 becomes
            // speed_flag as 0 or 1, so a byte of 0x03 sets both to 1.
            dhcp_flag = (byte)((source[offset + 9]) & 0x01);
            speed_flag = (byte)(((source[offset + 9]) & 0x02) / 2);

            // The MAC bytes sit at indices 3..8 and print as two uppercase hex digits each, joined
            // by dashes.
            mac_adr = String.Format("{0:X02}", source[offset + 11]) + "-"
                    + String.Format("{0:X02}", source[offset + 12]) + "-"
                    + String.Format("{0:X02}", source[offset + 13]) + "-"
                    + String.Format("{0:X02}", source[offset + 14]) + "-"
                    + String.Format("{0:X02}", source[offset + 15]) + "-"
                    + String.Format("{0:X02}", source[offset + 16]);
            ip_adr = (source[offset + 17]).ToString() + "." + (source[offset + 18]).ToString() + "." + (source[offset + 19]).ToString() + "." + (source[offset + 20]).ToString();
            ip_netmask = (source[offset + 21]).ToString() + "." + (source[offset + 22]).ToString() + "." + (source[offset + 23]).ToString() + "." + (source[offset + 24]).ToString();
            ip_gateway = (source[offset + 25]).ToString() + "." + (source[offset + 26]).ToString() + "." + (source[offset + 27]).ToString() + "." + (source[offset + 28]).ToString();
        }
    }


    /// <summary>
    /// Reads wireless status at fixed positions. With offset -8, the effective indices run from 0
    /// to 127, so source needs at least 128 bytes.
    /// </summary>
    public class WLANSTATUSBUFFER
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
        public byte connected_mode;
        public byte connected_rssi;
        public byte connected_if;
        public byte timezone;
        public string mac_adr;

        public WLANSTATUSBUFFER(byte[] source)
        {
            int offset = -8;
            System.Text.ASCIIEncoding enc = new System.Text.ASCIIEncoding();

            // Four 4-byte addresses sit at indices 0, 4, 8 and 12 and are printed in dotted
            // decimal; zero addresses are not blanked.
            ip_adr = (source[offset + 8]).ToString() + "." + (source[offset + 9]).ToString() + "."
                   + (source[offset + 10]).ToString() + "." + (source[offset + 11]).ToString();
            ip_netmask = (source[offset + 12]).ToString() + "." + (source[offset + 13]).ToString()
                       + "." + (source[offset + 14]).ToString() + "." + (source[offset + 15]).ToString();
            ip_gateway = (source[offset + 16]).ToString() + "." + (source[offset + 17]).ToString()
                       + "." + (source[offset + 18]).ToString() + "." + (source[offset + 19]).ToString();
            ntp_server = (source[offset + 20]).ToString() + "." + (source[offset + 21]).ToString()
                       + "." + (source[offset + 22]).ToString() + "." + (source[offset + 23]).ToString();
            dhcp_flag = (source[offset + 24]);
            // The key takes 64 bytes from index 17 and the SSID 32 bytes from index 81. Trim runs
            // before Replace, so it removes whitespace only at ends not covered by NUL padding;
            // Replace then removes every NUL. For example, "abc " followed by NULs becomes "abc "
            // with its space kept.
            wpa_key = enc.GetString(source, offset + 25, 64).Trim().Replace("\0", string.Empty);
            wlan_ssid = enc.GetString(source, offset + 89, 32).Trim().Replace("\0", string.Empty);
            // Single bytes from index 113 to 120 are copied as they are, with no range checks on
            // channel, speed, power, mode, security, connection mode, RSSI or timezone.
            wlan_channel = (source[offset + 121]);
            wlan_speed = (source[offset + 122]);
            wlan_power = (source[offset + 123]);
            wlan_mode = (source[offset + 124]);
            wlan_security = (source[offset + 125]);
            connected_mode = (source[offset + 126]);
            connected_rssi = (source[offset + 127]);
            timezone = (source[offset + 128]);
            // The MAC bytes are at indices 121..126, and connected_if is read after them from
            // index 127.
            mac_adr = String.Format("{0:X02}", source[offset + 129]) + "-"
                    + String.Format("{0:X02}", source[offset + 130]) + "-"
                    + String.Format("{0:X02}", source[offset + 131]) + "-"
                    + String.Format("{0:X02}", source[offset + 132]) + "-"
                    + String.Format("{0:X02}", source[offset + 133]) + "-"
                    + String.Format("{0:X02}", source[offset + 134]);
            connected_if = (source[offset + 135]);
        }
    }

    /// <summary>
    /// Holds up to 32 scanned wireless networks, each an SSID, a type byte and an RSSI byte. The
    /// constructor's signature chooses which of two layouts is parsed.
    /// </summary>
    public class WLANBUFFER
    {
        /// <summary>
        /// Page position and counts. The fixed layout reads them from its header, while the compact
        /// layout sets offset and count_remaining to 0 and both counts to the number of entries
        /// parsed.
        /// </summary>
        public Int16 offset;
        public Int16 count_buffer;
        public Int16 count_total;
        public Int16 count_remaining;
        public string[] WLAN_SSID;
        public byte[] WLAN_type;
        public byte[] WLAN_rssi;

        /// <summary>
        /// Parses a compact layout in which source[0] bounds the scan. Entries start at index 1,
        /// each a NUL-terminated SSID, then a type byte, then an RSSI byte.
        /// </summary>
        public WLANBUFFER(byte[] source, byte len)
        {
            int pos, i, akt;
            System.Text.ASCIIEncoding enc = new System.Text.ASCIIEncoding();

            WLAN_SSID = new string[32];
            WLAN_type = new byte[32];
            WLAN_rssi = new byte[32];

            offset = 0;
            count_remaining = 0;

            akt = 0;

            // Each pass starts at an SSID's first byte, and the loop's own i++ steps past the RSSI
            // byte. With source = {9,'A','B',0,2,200,...}, the SSID "AB" ends at the NUL at index
            // 3, type is source[4] = 2, RSSI is source[5] = 200, and the next entry starts at 6.
            // Scanning stops once i reaches source[0] or 32 entries are filled.
            for (i = 1; (i < source[0]) && (akt <= 31); i++ , akt++)
            {
                pos = i;
                while (source[pos] != 0)
                {
                    pos++;
                }

                WLAN_SSID[akt] = enc.GetString(source, i, pos - i).Trim();
                i = pos + 1;

                WLAN_type[akt] = source[i];
                i++;

                WLAN_rssi[akt] = source[i];
            }
            // Both counts equal the entries parsed, since this layout has no paging header.
            count_buffer = (Int16)akt;
            count_total = (Int16)akt;
        }

        /// <summary>
        /// Parses a fixed 1096-byte layout. It has four little-endian 16-bit header values, then 32
        /// SSID slots of 32 bytes, then 32 type bytes, then 32 RSSI bytes.
        /// </summary>
        public WLANBUFFER(byte[] source)
        {
            int pos, i;
            System.Text.ASCIIEncoding enc = new System.Text.ASCIIEncoding();

            WLAN_SSID = new string[32];
            WLAN_type = new byte[32];
            WLAN_rssi = new byte[32];

            // Little-endian, low byte first: bytes 0x05, 0x01 give 0x0105 = 261. The cast to Int16
            // turns values above 32767 negative.
            offset = (Int16)(source[1] * 256 | source[0]);
            count_buffer = (Int16)(source[3] * 256 | source[2]);
            count_total = (Int16)(source[5] * 256 | source[4]);
            count_remaining = (Int16)(source[7] * 256 | source[6]);

            pos = 8;

            for (i = 0; i <= 31; i++)
            {
                // Every slot is decoded in full at 32 bytes, whether or not it holds a network.
                // Trim does not remove NUL characters, so a slot starting with NUL is set to empty
                // by the check below, while other slots keep any NUL padding after the name.
                WLAN_SSID[i] = enc.GetString(source, pos, 32).Trim();
                if (WLAN_SSID[i][0] == 0) WLAN_SSID[i] = "";
                pos += 32;
            }
            for (i = 0; i <= 31; i++)
            {
                WLAN_type[i] = source[pos];
                pos++;
            }
            for (i = 0; i <= 31; i++)
            {
                WLAN_rssi[i] = source[pos];
                pos++;
            }

        }
    }
    /// <summary>
    /// Reads a capability reply of 16 bytes. It holds a little-endian serial number at 0..3, a
    /// little-endian functions word at 4..7, and an 8-character ASCII version at 8..15, trimmed of
    /// surrounding whitespace.
    /// </summary>
    public class FUNCTIONSTATUSEX
    {
        public UInt32 serno;
        public UInt32 functions;
        public string version;

        public FUNCTIONSTATUSEX(byte[] source)
        {
            System.Text.ASCIIEncoding enc = new System.Text.ASCIIEncoding();

            // The four bytes are weighted low to high, so bytes 0x39, 0x30, 0x00, 0x00 give 0x3039
            // = 12345.
            serno = (UInt32)(source[3] * 0x1000000 + source[2] * 0x10000 + source[1] * 0x100 + source[0]);
            functions = (UInt32)(source[7] * 0x1000000 + source[6] * 0x10000 + source[5] * 0x100 + source[4]);

            version = enc.GetString(source, 8, 8).Trim();
        }
    }

    /// <summary>
    /// Bit masks for capability words, in four groups. FN_ is for the first word, FN2_ and FN3_ are
    /// for further words, and FN4_ values are a device type stored as a number rather than a bit. A
    /// flag is tested as (word &amp; FN_LAN) != 0.
    /// </summary>
    public class Capabilities
    {
        public const UInt32 FN_IR = 0x00000001;         // IR
        public const UInt32 FN_SBUS = 0x00000002;         // S-BUS
        public const UInt32 FN_SER = 0x00000004;         // com-Port
        public const UInt32 FN_USB = 0x00000008;         // USB
        public const UInt32 FN_POWERON = 0x00000010;         // Power-on
        public const UInt32 FN_SW_SEL_EXT = 0x00000020;         // Switch selects
        /// <summary>
        /// Shares bit 0x20 with FN_SW_SEL_EXT, so a test with either mask checks the same bit.
        /// </summary>
        public const UInt32 FN_B_O = 0x00000020;         // B&O-Version
        public const UInt32 FN_TEMP = 0x00000040;
        public const UInt32 FN_SOFTID = 0x00000080;
        public const UInt32 FN_EEPROM = 0x00000100;         // EEPROM
        public const UInt32 FN_TRANSL = 0x00000200;
        public const UInt32 FN_HWCARR = 0x00000400;         // dual carrier pulse send
        public const UInt32 FN_DUALRCV = 0x00000800;         // dual receiver systems
        public const UInt32 FN_SBUS_UART = 0x00001000;         // S-BUS with UART-Support
        public const UInt32 FN_FLASH128 = 0x00002000;         // with 128k Flash Memory
        public const UInt32 FN_DUALSND = 0x00004000;         // dual send
        public const UInt32 FN_BOOTLOADER = 0x00100000;         // Bootloader support
        public const UInt32 FN_DUALPOWERON = 0x00200000;         // Power-On support for DAC and Internal
        public const UInt32 FN_USBWAKEUP = 0x00400000;         // USB-Wakeup
        public const UInt32 FN_NOSCROLL = 0x00800000;         // No scrolling debug window for LAN
        public const UInt32 FN_LAN = 0x01000000;         // LAN
        public const UInt32 FN_IRDB = 0x02000000;         // IRDB
        public const UInt32 FN_MULTIRELAY4 = 0x08000000;         // Multi-Relay
        public const UInt32 FN_MULTISEND4 = 0x10000000;         // Multi-Send
        public const UInt32 FN_MULTISEND8 = 0x20000000;
        public const UInt32 FN_MULTISEND2 = 0x40000000;         // Multi-Send 2
        public const UInt32 FN_HTML = 0x80000000;         // HTML

        /// <summary>
        /// The second group reuses the same numeric bits as the first, so a mask only means
        /// something against the word of its own group.
        /// </summary>
        public const UInt32 FN2_FUNCTIONVAL2 = 0x00000001;         // next Functions defines in function value 2
        public const UInt32 FN2_EXT_RCV = 0x00000002;         // Extended Receive  
        public const UInt32 FN2_ONEWIRE = 0x00000004;         // One Wire GC-100
        public const UInt32 FN2_PULSE200 = 0x00000008;         // Sending capabaility with 200 us pulse lenght
        public const UInt32 FN2_V38 = 0x00000010;         // Internal emitter supports 38 KHz
        public const UInt32 FN2_RECS80 = 0x00000020;
        public const UInt32 FN2_PULSELEN_18 = 0x00000040;         // Pulse length are in 18 us
        public const UInt32 FN2_SW_RCV_SEL = 0x00000080;         // cheap switch to select extern receiver
        public const UInt32 FN2_RTS_CTS = 0x00000100;         // Serial Port supports RTS/CTS
        public const UInt32 FN2_MULTIRELAY2 = 0x00000200;
        public const UInt32 FN2_DUTYCYCLE = 0x00000400;         // Duty-Cycle supported
        public const UInt32 FN2_SBUS_SEND = 0x00000800;         // Sending of SBUS available
        public const UInt32 FN2_USB_WAKEUP = 0x00002000;         // Advanced USB-Wakeup-Support
        public const UInt32 FN2_STATEIO_SBUS = 0x00004000;         // IO state on SBUS
        public const UInt32 FN2_STATEIO_ANALOG = 0x00008000;         // IO State on Analog Pins
        public const UInt32 FN2_RS232_IO_SBUS = 0x00010000;         // IO over RS232 
        public const UInt32 FN2_RS232_OUT_IR = 0x00020000;         // RS232 controls 2 IR signals
        public const UInt32 FN2_AUX_RS232 = 0x00040000;         // Serial control over 2 extra signals
        public const UInt32 FN2_RS232_PARAMETER = 0x00080000;         // RS232 parameters available
        public const UInt32 FN2_EXTRS232_PARAMETER = 0x00100000;         // RS232 parameters available  Extended
        public const UInt32 FN2_MULTISEND16 = 0x00200000;         // 16 IR LEDs in Multi-SEND
        public const UInt32 FN2_STATEIO_IRIN = 0x00400000;         // State IO available on IR-IN
        public const UInt32 FN2_SW_SEL_EXT_LOW = 0x00800000;         // select extern receiver column Low ( 5 = Ext ) Logical low
        public const UInt32 FN2_IRIN_EXTRA_LINE = 0x01000000;         // External IR-IN needs extra RINGI

        public const UInt32 FN2_RELAY_SBUS = 0x02000000;         // SBUS supports external relays
        public const UInt32 FN2_EXT_HI_LO_SINGLE = 0x04000000;         // external single receive line supports HI or LO ( 3 byte firmware streams )
        public const UInt32 FN2_RC5_FREE_TIMING = 0x08000000;         // RC5 supports free timing
        public const UInt32 FN2_INTERNAL_PLASMA = 0x10000000;         // Internal emitter supports Plasma ( 58 ms timeout between codes )
        public const UInt32 FN2_HF_BLASTER = 0x20000000;         // Internal emitter supports HAMA virtual Blaster ( 36 ms timeout between codes )
        public const UInt32 FN2_RS232_IN_IR = 0x40000000;         // RS232 IN allows IR send
        public const UInt32 FN2_RS232_UDP_RELAY = 0x80000000;         // UDP for RS232 RELAY boards available

        /// <summary>
        /// Third group, starting at bit 8; bits 0..7 of that word have no names here.
        /// </summary>
        public const UInt32 FN3_DUAL_RCV_EXTERNAL = 0x0000100;         // Onewire-GC100 supports dual external receivers
        public const UInt32 FN3_WLAN = 0x0000200;         // WLAN available
        public const UInt32 FN3_MULTISTREAM = 0x0000400;
        public const UInt32 FN3_VAR_SEND_POWER = 0x0000800;         // Internal sender supports variable power
        public const UInt32 FN3_NO_RECEIVE = 0x0001000;         // This is a device with receiving disabled (micro)
        public const UInt32 FN3_ONE_WIRE_IR1 = 0x0004000;         // One WIRE IR-1 available
        public const UInt32 FN3_ONE_WIRE_IR2 = 0x0008000;         // One WIRE IR-2 available
        public const UInt32 FN3_ONE_WIRE_ANALOG1 = 0x0010000;         // One WIRE Analog-1 available
        public const UInt32 FN3_ONE_WIRE_ANALOG2 = 0x0020000;         // One WIRE Analog-2 available
        public const UInt32 FN3_IRIN_ANALOG = 0x0040000;         // IR-IN Pins are also Analog-Levels
        public const UInt32 FN3_TRANSLATOR_IRDB = 0x0080000;         // Remotes can be translated by smarter IRDB Translator
        public const UInt32 FN3_ANALOG_LEVEL = 0x0100000;         // Special low level for analog
        public const UInt32 FN3_STATEIO_AUX = 0x0200000;         // stateIO over extra 2 bytes
        public const UInt32 FN3_ONE_WIRE_AUX = 0x0400000;         // Source sytem supports blaster extra 2 byte
        public const UInt32 FN3_RS232_OUT_IR2 = 0x0800000;         // RS232 has IR2 selectable
        public const UInt32 FN3_RS232_OUT_IR4 = 0x1000000;         // RS232 has IR4 selectable
        public const UInt32 FN3_RS232_ANALOG2 = 0x2000000;         // RS232 Analog 2 send and receive
        public const UInt32 FN3_RS232_IRIN1 = 0x4000000;         // RS232 send IRIN1
        public const UInt32 FN3_RS232_IRIN2 = 0x8000000;         // RS232 send IRIN2
        public const UInt32 FN3_MULTI_RS232 = 0x10000000;         // RS232 allows multi-send functions ( for RELAY )

        /// <summary>
        /// The device type is the low six bits read as a number. (word &amp; FN4_DEVICETYPE_MASK)
        /// == FN4_DEVICETYPE_LAN_3 tests for type 9; values up to 63 fit, and 0..26 have names.
        /// </summary>
        public const UInt32 FN4_DEVICETYPE_MASK = 0x3f;             // Which Bits to mask out
        public const UInt32 FN4_DEVICETYPE_OTHER = 0;
        public const UInt32 FN4_DEVICETYPE_USB_3_6 = 1;
        public const UInt32 FN4_DEVICETYPE_USB_3_8 = 2;
        public const UInt32 FN4_DEVICETYPE_TRANS_2_0 = 3;
        public const UInt32 FN4_DEVICETYPE_TRANS_3_2 = 4;
        public const UInt32 FN4_DEVICETYPE_TRANS_XL = 5;
        public const UInt32 FN4_DEVICETYPE_LAN_1_2 = 6;
        public const UInt32 FN4_DEVICETYPE_LAN_2_2 = 7;
        public const UInt32 FN4_DEVICETYPE_LAN_2_3 = 8;
        public const UInt32 FN4_DEVICETYPE_LAN_3 = 9;
        public const UInt32 FN4_DEVICETYPE_MICRO_WIFI = 10;
        public const UInt32 FN4_DEVICETYPE_LANIO_1_5 = 11;
        public const UInt32 FN4_DEVICETYPE_LANIO_CTL_1_5 = 12;
        public const UInt32 FN4_DEVICETYPE_RS232_3_6 = 13;
        public const UInt32 FN4_DEVICETYPE_RS232_3_8 = 14;
        public const UInt32 FN4_DEVICETYPE_BUS_3_5 = 15;
        public const UInt32 FN4_DEVICETYPE_BUS_3_8 = 16;
        public const UInt32 FN4_DEVICETYPE_WIFI_1_5 = 17;
        public const UInt32 FN4_DEVICETYPE_LANC = 18;
        public const UInt32 FN4_DEVICETYPE_LANC_XL = 19;
        public const UInt32 FN4_DEVICETYPE_LANC_XXL = 20;
        public const UInt32 FN4_DEVICETYPE_LANC_MS_16 = 21;
        public const UInt32 FN4_DEVICETYPE_OEM = 22;
        public const UInt32 FN4_DEVICETYPE_LAN_2_64 = 23;
        public const UInt32 FN4_DEVICETYPE_LANC_XL_V2 = 24;
        public const UInt32 FN4_DEVICETYPE_LANCTRL_V2 = 25;
        public const UInt32 FN4_DEVICETYPE_LANC_MS_V2 = 26;
    }


    /// <summary>
    /// Numeric mode codes, compared as whole values rather than bits. IRDB_HEADER_OVERWRITE and
    /// IRDB_HEADER_32K are both 18, so the value 18 matches both names.
    /// </summary>
    public class IRDBModes
    {
        public const byte IRDB_REMOTE = 8;              // A REMOTE line is requested
        public const byte IRDB_HEADER = 9;              // a header with all actions is requested
        public const byte IRDB_ACTION = 10;
        public const byte IRDB_ACTION_1 = 11;
        public const byte IRDB_ACTION_2 = 12;
        public const byte IRDB_ACTION_3 = 13;
        public const byte IRDB_ACTION_4 = 14;
        public const byte IRDB_ACTION_5 = 15;
        public const byte IRDB_ACTION_6 = 16;
        public const byte IRDB_ACTION_7 = 17;
        public const byte IRDB_HEADER_OVERWRITE = 18;
        public const byte IRDB_HEADER_32K = 18;
        public const byte IRDB_HEADER_64K = 19;
        public const byte IRDB_HEADER_96K = 20;
    }


    /// <summary>
    /// Whole-value codes 0, 1 and 2; FILE_MODE_SAVE is 0, the value an unassigned byte already has.
    /// </summary>
    public class FileModes
    {
        public const byte FILE_MODE_SAVE = 0;           // Save as standard file
        public const byte FILE_MODE_SAVEAS = 1;
        public const byte FILE_MODE_OVERWRITE = 2;
    }


    /// <summary>
    /// The short constants are single bits that can be ORed, for example OUTPUT | RTS_CTS = 0x0082.
    /// The byte constants from AUX on are whole values 1..10 that pick a channel, so 0x03 means
    /// IR_INPUT_1 and not AUX | SBUS.
    /// </summary>
    public class RS232Modes
    {
        public const short INPUT = 0x0001;               // receive mode
        public const short OUTPUT = 0x0002;               // sending mode
        public const short IO = 0x0004;               // high and low output states     
        public const short OFF = 0x0008;               // set serial port off
        public const short PARITY = 0x0010;               // set serial port parameter
        public const short DATABITS = 0x0020;               // set serial port parameter
        public const short STOPBITS = 0x0040;               // set serial port parameter
        public const short RTS_CTS = 0x0080;               // Use RTS/CTS Flow Control

        public const byte AUX = 0x01;               // sending mode over aux pins
        public const byte SBUS = 0x02;               // sending mode over sbus
        public const byte IR_INPUT_1 = 0x03;               // sending mode over IR input 1 
        public const byte IR_INPUT_2 = 0x04;               // sending mode over IR input 2
        public const byte ANALOG_1 = 0x05;               // sending mode over Analog sensor 1
        public const byte ANALOG_2 = 0x06;               // sending mode over Analog sensor 2
        public const byte IR_OUTPUT_1 = 0x07;
        public const byte IR_OUTPUT_2 = 0x08;
        public const byte IR_OUTPUT_3 = 0x09;
        public const byte IR_OUTPUT_4 = 0x0A;
    }


    /// <summary>
    /// Fields of one parameter byte: bits 0..2 baud code, bit 3 two stop bits, bits 4..5 parity,
    /// bit 6 nine data bits, bit 7 INPUT. 9600 baud with even parity and two stop bits is 0x02 |
    /// 0x10 | 0x08 = 0x1A, and (0x1A &amp; BAUDRATE_MASK) gives back 0x02.
    /// </summary>
    public class RS232ParameterValues
    {
        /// <summary>
        /// Covers only bits 0..1, so through this mask codes 0..3 can be told apart, while 38400
        /// (code 4) masks to 0, the same as BAUDRATE_OFF.
        /// </summary>
        public const byte BAUDRATE_MASK_SMALL = 0x03;
        public const byte BAUDRATE_MASK = 0x07;   // Baudrate as mask
        public const byte BAUDRATE_OFF = 0x00;
        public const byte BAUDRATE_4800 = 0x01;   // Value for 4800
        public const byte BAUDRATE_9600 = 0x02;   // Value for 9600
        public const byte BAUDRATE_19200 = 0x03;
        public const byte BAUDRATE_38400 = 0x04;
        public const byte BAUDRATE_57600 = 0x05;
        public const byte BAUDRATE_115200 = 0x06;

        public const byte STOPBITS = 0x08;   // Value for 2 Stopbits
        public const byte PARITY_MASK = 0x30;   // Value for Parity as mask
        public const byte PARITY_NONE = 0x00;   // Value for No Parity
        public const byte PARITY_EVEN = 0x10;   // EVEN Parity
        public const byte PARITY_ODD = 0x20;   // ODD Parity
        public const byte DATABITS = 0x40;   // Value for 9 Databits
        public const byte INPUT = 0x80;
    }

    /// <summary>
    /// Single-bit flags that fill all eight bits of a byte, so any combination fits, for example
    /// DEVMODE_SEND | DEVMODE_IR = 0x03.
    /// </summary>
    public class DeviceModes
    {
        public const byte DEVMODE_SEND = 0x01;
        public const byte DEVMODE_IR = 0x02;
        public const byte DEVMODE_SBUS = 0x04;
        public const byte DEVMODE_IRCODE = 0x08;
        public const byte DEVMODE_SBUSCODE = 0x10;
        public const byte DEVMODE_RAW = 0x20;
        public const byte DEVMODE_RAWFAST = 0x40;
        public const byte DEVMODE_REPEAT = 0x80;
    }

    /// <summary>
    /// Reads display status. Address, network status and level are little-endian 16-bit values at
    /// 0..5, column and row counts are at 8 and 9, and two flags are in byte 10; bytes 6 and 7 are
    /// not read.
    /// </summary>
    public class NETWORKLCDSTAT
    {
        public Int16 adress;
        public UInt16 netstatus;
        public UInt16 statuslevel;
        public byte numcol;
        public byte numrows;
        public bool clockflag;
        public bool advanced_lcd;

        public NETWORKLCDSTAT(byte[] content)
        {
            adress = (Int16)((content[1] << 8) | content[0]);
            netstatus = (UInt16)((content[3] << 8) | content[2]);
            statuslevel = (UInt16)((content[5] << 8) | content[4]);
            numcol = content[8];
            numrows = content[9];
            clockflag = advanced_lcd = false;
            // Each flag is set from its own bit, so byte 10 = 3 sets both, and 0 leaves both
            // false.
            if ((content[10] & 1) != 0) clockflag = true;
            if ((content[10] & 2) != 0) advanced_lcd = true;
        }
    }
    /// <summary>
    /// Copies a learned command. A 16-bit address and a 16-bit length sit at 0..3, then commandlen
    /// bytes from index 4 go into the 255-byte data array.
    /// </summary>
    public class NETWORKLEARN
    {
        /// <summary>
        /// Four header bytes, 255 data bytes and 8 more, 267 in all.
        /// </summary>
        public const int size = 4 + 255 + 8;
        public Int16 adress;
        public Int16 commandlen;
        public byte[] data = new byte[255];

        public NETWORKLEARN(byte[] content)
        {
            adress = (Int16)((content[1] << 8) | content[0]);
            commandlen = (Int16)((content[3] << 8) | content[2]);
            // The copy length comes from the buffer itself. A commandlen of 0 or less copies
            // nothing, and data keeps zeros past the copied bytes.
            for (int x = 4; x < commandlen + 4; x++) data[x - 4] = content[x];
        }
    }

    /// <summary>
    /// A status message. Address, status and level are little-endian 16-bit values at 0..5 and the
    /// text starts at index 8; the second constructor builds one directly with adress set to 0.
    /// </summary>
    public class NETWORKSTATUS
    {
        public const int size = 264 + 8;
        public Int16 adress;
        public UInt16 netstatus;
        public UInt16 statuslevel;
        public string message;

        public NETWORKSTATUS(byte[] content)
        {
            adress = (Int16)((content[1] << 8) | content[0]);
            netstatus = (UInt16)((content[3] << 8) | content[2]);
            statuslevel = (UInt16)((content[5] << 8) | content[4]);
            int x;
            System.Text.ASCIIEncoding anc = new System.Text.ASCIIEncoding();
            // Finds the first NUL at or after index 8, stopping at size - 8 = 264, so the message
            // is at most 256 characters. If no NUL is found, content must reach index 263.
            for (x = 8; (x < size - 8) && (content[x] != 0); x++) ;
            message = anc.GetString(content, 8, x - 8);
        }

        public NETWORKSTATUS(ushort netstat, ushort stlevel, string msg)
        {
            adress = 0;
            netstatus = netstat;
            statuslevel = stlevel;
            message = msg;
        }
    }
    /// <summary>
    /// Parsed the same way as NETWORKSTATUS: three little-endian 16-bit values at 0..5, then a
    /// NUL-terminated message of up to 256 characters from index 8.
    /// </summary>
    public class FLASHSTATUS
    {
        public const int size = 264 + 8;
        public Int16 adress;
        public UInt16 netstatus;
        public UInt16 statuslevel;
        public string message;

        public FLASHSTATUS(byte[] content)
        {
            adress = (Int16)((content[1] << 8) | content[0]);
            netstatus = (UInt16)((content[3] << 8) | content[2]);
            statuslevel = (UInt16)((content[5] << 8) | content[4]);
            int x;
            System.Text.ASCIIEncoding anc = new System.Text.ASCIIEncoding();
            for (x = 8; (x < size - 8) && (content[x] != 0); x++) ;
            message = anc.GetString(content, 8, x - 8);
        }

        /// <summary>
        /// Builds a status without a buffer, with adress fixed at 0.
        /// </summary>
        public FLASHSTATUS(ushort netstat, ushort stlevel, string msg)
        {
            adress = 0;
            netstatus = netstat;
            statuslevel = stlevel;
            message = msg;
        }
}

    /// <summary>
    /// Splits a received-command record into three NUL-terminated ASCII fields: remote in bytes
    /// 4..83, command in 84..103, and data from 104 up to size = 304. Only trailing spaces are
    /// removed from each.
    /// </summary>
    public class NETWORKRECV
    {
        public const int size = 296 + 8;
        public Int16 adress;
        public UInt16 COMMAND_num;
        public string remote;
        public string command;
        public string data;

        public NETWORKRECV(byte[] content)
        {
            adress = (Int16)((content[1] << 8) | content[0]);
            COMMAND_num = (UInt16)((content[3] << 8) | content[2]);
            int x;
            System.Text.ASCIIEncoding anc = new System.Text.ASCIIEncoding();
            // Each scan stops at the first NUL or at the end of its field, so an 80-byte remote
            // with no NUL is taken whole; bytes after a NUL in the same field are ignored.
            for (x = 4; (x < 84) && (content[x] != 0); x++) ;
            remote = anc.GetString(content, 4, x - 4);
            for (x = 84; (x < 104) && (content[x] != 0); x++) ;
            command = anc.GetString(content, 84, x - 84);
            // The data scan can reach index 303, so content must hold 304 bytes unless a NUL comes
            // first.
            for (x = 104; (x < size) && (content[x] != 0); x++) ;
            data = anc.GetString(content, 104, x - 104);
            remote = remote.TrimEnd(" ".ToCharArray());
            command = command.TrimEnd(" ".ToCharArray());
            data = data.TrimEnd(" ".ToCharArray());
        }
    }

    /// <summary>
    /// One 88-byte remote entry, read relative to offset. Little-endian target and source masks sit
    /// at 0..7, followed by a name of up to 80 bytes that ends at the first NUL.
    /// </summary>
    public class REMOTELINE
    {
        public const int size = 88;
        public UInt32 target_mask;
        public UInt32 source_mask;
        public string name;

        public REMOTELINE(byte[] content, int offset)
        {
            target_mask = (UInt32)(content[offset + 3] << 24) | (UInt32)(content[offset + 2] << 16) | (UInt32)(content[offset + 1] << 8) | (UInt32)content[offset + 0];
            source_mask = (UInt32)(content[offset + 7] << 24) | (UInt32)(content[offset + 6] << 16) | (UInt32)(content[offset + 5] << 8) | (UInt32)content[offset + 4];

            int x;
            System.Text.ASCIIEncoding anc = new System.Text.ASCIIEncoding();
            for (x = offset + 8; (x < offset + size) && (content[x] != 0); x++) ;
            // x - 8 - offset is the name length; a name "TV" followed by a NUL gives x = offset +
            // 10 and length 2. Trim then removes surrounding whitespace.
            name = anc.GetString(content, offset + 8, x - 8 - offset).Trim();
        }
    }

    /// <summary>
    /// Builds the full remote list from pages. Each page has an 8-byte header (offset,
    /// count_buffer, count_total, count_remaining, each little-endian 16-bit) followed by 88-byte
    /// REMOTELINE records. The constructor sizes remotes from the first page's count_total, and
    /// extend places later pages at their header offset. count sums the lines taken, and
    /// next_offset is where the next page should start.
    /// </summary>
    public class REMOTEBUFFER
    {
        public Int16 count_remaining;
        public Int16 next_offset;
        public Int16 count;
        public REMOTELINE[] remotes;
        public Int16 count_buffer;
        public Int16 offset;
        public Int16 count_total;

        public REMOTEBUFFER(byte[] content)
        {
            offset = (Int16)(content[1] << 8 | content[0]);
            count_buffer = (Int16)(content[3] << 8 | content[2]);
            count_total = (Int16)(content[5] << 8 | content[4]);
            count_remaining = (Int16)(content[7] << 8 | content[6]);
            // A negative count_total, from a header value above 32767, gives an empty array
            // instead of an exception.
            remotes = new REMOTELINE[Math.Max((int)count_total, 0)];
            // The header's line count is replaced by the number of lines that really fit, clamped
            // by LinesInBuffer.
            count_buffer = (Int16)LinesInBuffer(content, 0, count_buffer, remotes.Length);
            for (int i = 0; i < count_buffer; i++)
            {
                // The first page is stored from index 0, with capacity counted from 0, whatever
                // its header offset says.
                remotes[i] = new REMOTELINE(content, 8 + i * REMOTELINE.size);
            }
            count = count_buffer;
            // For a first page of 3 lines at offset 0, next_offset is 3.
            next_offset = (Int16)(offset + count_buffer);
        }

        /// <summary>
        /// Must follow the constructor, since it writes into the array the constructor allocated.
        /// This page's count_total is read, but the array keeps its size. Lines land at
        /// remotes[offset + i], so pages may arrive in any order; a page received twice overwrites
        /// the same slots but adds to count again.
        /// </summary>
        public void extend(byte[] content)
        {
            offset = (Int16)(content[1] << 8 | content[0]);
            count_buffer = (Int16)(content[3] << 8 | content[2]);
            count_total = (Int16)(content[5] << 8 | content[4]);
            count_remaining = (Int16)(content[7] << 8 | content[6]);
            count_buffer = (Int16)LinesInBuffer(content, offset, count_buffer, remotes.Length);
            for (int i = 0; i < count_buffer; i++)
            {
                remotes[i + offset] = new REMOTELINE(content, 8 + i * REMOTELINE.size);
            }
            count += count_buffer;
            next_offset = (Int16)(offset + count_buffer);
        }

        /// <summary>
        /// Clamps a page's line count by three limits: the header count, the room left in the array
        /// from first, and the whole 88-byte records after the 8-byte header. For a 10-entry array,
        /// first 8, wanted 5 and a 272-byte page: min(5, 10 - 8) = 2, and (272 - 8)/88 = 3 leaves
        /// it at 2. A negative first or a negative result gives 0.
        /// </summary>
        private static int LinesInBuffer(byte[] content, int first, int wanted, int capacity)
        {
            if (first < 0) return 0;
            int fit = Math.Min(wanted, capacity - first);
            fit = Math.Min(fit, (content.Length - 8) / REMOTELINE.size);
            return Math.Max(fit, 0);
        }
    }

    /// <summary>
    /// One 88-byte firmware entry. Little-endian flags are at 0..3 and net_flag is at 4..5; bytes
    /// 6..7 are not read. Four NUL-terminated text fields follow, each trimmed: filename 8..42,
    /// devicetype 43..67, ir_version 68..77 and lan_version 78..87.
    /// </summary>
    public class FIRMWARELINE
    {
        public const int size = 88;
        public UInt32 firmware_flags;
        public UInt16 net_flag;
        public string filename;
        public string devicetype;
        public string ir_version;
        public string lan_version;


        public FIRMWARELINE(byte[] content, int offset)
        {
            firmware_flags = (UInt32)(content[offset + 3] << 24) | (UInt32)(content[offset + 2] << 16) | (UInt32)(content[offset + 1] << 8) | (UInt32)content[offset + 0];
            net_flag = (UInt16)(content[offset + 5] << 8 | content[offset + 4]);

            int x;
            System.Text.ASCIIEncoding anc = new System.Text.ASCIIEncoding();
            // Each scan is bounded by its own field's end, so a full field without a NUL is taken
            // whole and never runs into the next field.
            for (x = offset + 8; (x < offset + 43) && (content[x] != 0); x++) ;
            filename = anc.GetString(content, offset + 8, x - 8 - offset).Trim();
            for (x = offset + 43; (x < offset + 68) && (content[x] != 0); x++) ;
            devicetype = anc.GetString(content, offset + 43, x - 43 - offset).Trim();
            for (x = offset + 68; (x < offset + 78) && (content[x] != 0); x++) ;
            ir_version = anc.GetString(content, offset + 68, x - 68 - offset).Trim();
            for (x = offset + 78; (x < offset + size) && (content[x] != 0); x++) ;
            lan_version = anc.GetString(content, offset + 78, x - 78 - offset).Trim();
        }
    }
    /// <summary>
    /// Pages firmware entries the same way REMOTEBUFFER pages remotes: an 8-byte little-endian
    /// header, 88-byte FIRMWARELINE records, an array sized from the first page's count_total, and
    /// later pages placed by extend.
    /// </summary>
    public class FIRMWAREBUFFER
    {
        public Int16 count_remaining;
        public Int16 next_offset;
        public Int16 count;
        public FIRMWARELINE[] firmware;
        public Int16 count_buffer;
        public Int16 offset;
        public Int16 count_total;

        public FIRMWAREBUFFER(byte[] content)
        {
            offset = (Int16)(content[1] << 8 | content[0]);
            count_buffer = (Int16)(content[3] << 8 | content[2]);
            count_total = (Int16)(content[5] << 8 | content[4]);
            count_remaining = (Int16)(content[7] << 8 | content[6]);
            // A header count_total above 32767 reads as negative and gives an empty array here.
            firmware = new FIRMWARELINE[Math.Max((int)count_total, 0)];
            count_buffer = (Int16)LinesInBuffer(content, 0, count_buffer, firmware.Length);
            for (int i = 0; i < count_buffer; i++)
            {
                // The first page fills from index 0, whatever offset its header carries.
                firmware[i] = new FIRMWARELINE(content, 8 + i * FIRMWARELINE.size);
            }
            count = count_buffer;
            next_offset = (Int16)(offset + count_buffer);
        }

        /// <summary>
        /// Call only after the constructor. Each page's lines go to firmware[offset + i], and count
        /// grows by the lines taken even if that page was already applied.
        /// </summary>
        public void extend(byte[] content)
        {
            offset = (Int16)(content[1] << 8 | content[0]);
            count_buffer = (Int16)(content[3] << 8 | content[2]);
            count_total = (Int16)(content[5] << 8 | content[4]);
            count_remaining = (Int16)(content[7] << 8 | content[6]);
            count_buffer = (Int16)LinesInBuffer(content, offset, count_buffer, firmware.Length);
            for (int i = 0; i < count_buffer; i++)
            {
                firmware[i + offset] = new FIRMWARELINE(content, 8 + i * FIRMWARELINE.size);
            }
            count += count_buffer;
            next_offset = (Int16)(offset + count_buffer);
        }

        /// <summary>
        /// Same clamping as REMOTEBUFFER's helper. With a 4-entry array, first 0, wanted 6 and a
        /// 184-byte page: min(6, 4) = 4, then (184 - 8)/88 = 2 gives 2.
        /// </summary>
        private static int LinesInBuffer(byte[] content, int first, int wanted, int capacity)
        {
            if (first < 0) return 0;
            int fit = Math.Min(wanted, capacity - first);
            fit = Math.Min(fit, (content.Length - 8) / FIRMWARELINE.size);
            return Math.Max(fit, 0);
        }
    }

}
