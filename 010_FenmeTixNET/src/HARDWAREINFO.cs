/*
 * Turns one decoded MODELINEEX into display strings: model name, hardware version, output count,
 * extra features, two internal receiver types, and network addresses. The receiver types come from
 * two 3-bit codes in features3. The model is found one of two ways. When the low six bits of
 * features4 are zero, the first letter of the version string is combined with feature flags.
 * Otherwise that six-bit value is read as a direct model code. MAC and IP are taken from remote2
 * only when it starts with a LAN marker.
 */
using System;

namespace FenmeTix.NET
{
	/// <summary>
	/// Description of HARDWAREINFO.
	/// </summary>
	public class HARDWAREINFO
	{
		/// <summary>
		/// A model field that the chosen branch does not set stays null.
		/// </summary>
		public string BaseDevice;
		public string DeviceVersion;
	    public string[] InternalReceivers;
	    public string IP;
	    public string MAC;
	    public string Outputs;
	    public string Features;
		public string LANVersion;	// Version of the built-in network controller
		public string IRVersion;
		
		public HARDWAREINFO(MODELINEEX source)
		{
			uint rt = 0;
			
			InternalReceivers = new string[2];
			// Receiver 0 uses bits 0-2 of features3. For example, 0x25 gives 5, the
			// plasma-shielded 455 kHz text. Codes 0, 3 and 7 fall to "Not defined".
			rt = (source.features3 & 0x07);
			switch (rt) {
				case 1:
					InternalReceivers[0] = "56 kHz";
					break;
				case 2:
					InternalReceivers[0] = "38 kHz";
					break;
				case 4:
					InternalReceivers[0] = "455 kHz";
					break;
				case 5:
					InternalReceivers[0] = "455 kHz Plasma shielded";
					break;
				case 6:
					InternalReceivers[0] = "Codelearning";
					break;
				default:
					InternalReceivers[0] = "Not defined";
					break;
			}
			// Receiver 1 uses bits 4-6, since dividing by 16 shifts right four bits; 0x25 gives 2,
			// which is 38 kHz. This switch has no default, so an unlisted code leaves
			// InternalReceivers[1] null.
			rt = (uint)(source.features3/16 & 0x07);
			switch (rt) {
				case 1:
					InternalReceivers[1] = "56 kHz";
					break;
				case 2:
					InternalReceivers[1] = "38 kHz";
					break;
				case 4:
					InternalReceivers[1] = "455 kHz";
					break;
				case 5:
					InternalReceivers[1] = "455 kHz Plasma shielded";
					break;
				case 6:
					InternalReceivers[1] = "Codelearning";
					break;
			}

			// A zero model code selects the letter-based path. The letter tests are separate ifs,
			// but their letter sets do not overlap, so at most one group matches. An unmatched
			// letter leaves BaseDevice null.
			if ((source.features4 & 0x3f) == 0)
			{
				if (source.version.StartsWith("U") || source.version.StartsWith("V"))
				{
					BaseDevice = "FenmeTix USB";
					Outputs = "1";
				}
				if (source.version.StartsWith("S") || source.version.StartsWith("T"))
				{
					if ((source.features & 0x02000000) != 0)
						BaseDevice = "FenmeTix Mediacontroller";
					else
						BaseDevice = "FenmeTix RS232";
					Outputs = "1";
				}
				if (source.version.StartsWith("B") || source.version.StartsWith("C"))
				{
					BaseDevice = "FenmeTix IR Bus";
					Outputs = "1";
				}
				if (source.version.StartsWith("D"))
				{
					BaseDevice = "FenmeTix OEM IR / Display Module";
					Outputs = "0";
				}

				if (source.version.StartsWith("E") || source.version.StartsWith("G"))
				{
					// For E and G versions the checks run in priority order. First comes bit 11 of
					// features: within it, bit 29 picks XL, otherwise bit 21 of features2 picks
					// XXL. Next come bit 10 of features3, then bit 9 of features2. Anything else
					// gets the generic Ethernet name.
					if ((source.features & 0x00000800) != 0)
					{
						if ((source.features & 0x20000000) != 0)
						{
							BaseDevice = "FenmeTix LAN Controller XL";
							DeviceVersion = "V 1.2";
							Outputs = "8";
							Features = "AUX RS232 Port";
						}
						else if ((source.features2 & 0x0200000) != 0)
						{
							BaseDevice = "FenmeTix LAN Controller XXL";
							DeviceVersion = "V 1.2";
							Outputs = "16";
							Features = "AUX RS232 Port";
							// This overrides the receiver text decoded from features3 above, so
							// receiver decoding must run before model selection.
							InternalReceivers[0] = "38kHz / Codelearning";
						}
						else
						{
							BaseDevice = "FenmeTix LAN Controller";
							DeviceVersion = "V 1.2";
							Outputs = "4";
						}
					}
					else if ((source.features3 & 0x0400) == 0x0400)
					{
						BaseDevice = "FenmeTix LAN Controller Multistream 16";
						DeviceVersion = "V 1.3";
						Outputs = "16";
						Features = "AUX RS232 Port";
						InternalReceivers[0] = "-";
						InternalReceivers[1] = "";
					}
					else if ((source.features2 & 0x0200) != 0 )
					{
						BaseDevice = "FenmeTix LAN I/O";
						DeviceVersion = "V 1.5";
						Features = "AUX RS232 Port";
						InternalReceivers[0] = "38kHz / 455kHz / Codelearning";
						if ((source.features & 0x10000000) != 0)
							Outputs = "4";
						else
							Outputs = "2";
					}
					else
					{
						BaseDevice = "FenmeTix Ethernet / PoE";
						if ((source.features & 0x02000000) != 0)
							BaseDevice = BaseDevice + " IRDB";
						
						// Bit 30 of features raises the output count from 1 to 2; the same test
						// recurs in several network and translator branches.
						if ((source.features & 0x40000000) != 0)
							Outputs = "2";
						else
							Outputs = "1";
					}
				}

				if (source.version.StartsWith("W"))
				{
					BaseDevice = "FenmeTix WiFi";
					if ((source.features & 0x02000000) != 0)
						BaseDevice = BaseDevice + " IRDB";
					DeviceVersion = "V 1.5";
					if ((source.features & 0x40000000) != 0)
						Outputs = "2";
					else
						Outputs = "1";
					if ((source.features2 & 0x00040000) != 0)
						Features = "AUX RS232 Port";
				}

				if (source.version.StartsWith("L"))
				{
					BaseDevice = "FenmeTix LCD Module";
				}

				if (source.version.StartsWith("X"))
				{
					if ((source.features & 0x40000000) != 0)
					{
						BaseDevice = "FenmeTix Translator XL";
						DeviceVersion = "V 1.6";
						Outputs = "2";
					}
					else 
					{
						BaseDevice = "FenmeTix Translator";
						Outputs = "1";
					}
				}

				if (source.version.StartsWith("Y"))
				{
					BaseDevice = "CaltaRix FB401";
				}
			}
			else
			{
				// Nonzero codes map straight to models. Case 0 cannot occur here and only shares
				// the default label. Codes 0x1b to 0x3f give "Not defined" and leave the other
				// fields unset.
				switch (source.features4 & 0x3f)
				{
					case 0:
					default:
						BaseDevice = "Not defined";
						break;
					case 0x01:
						BaseDevice = "FenmeTix USB";
						if ((source.features2 & 0x0000010) != 0)
							DeviceVersion = "V 3.8";
						else
							DeviceVersion = "V 3.6";
						Outputs = "1";
						break;
					case 0x02:
						BaseDevice = "FenmeTix USB";
						DeviceVersion = "V 3.8";
						Outputs = "1";
						break;
					case 0x03:
						BaseDevice = "FenmeTix Translator";
						DeviceVersion = "V 2.0";
						Outputs = "1";
						break;
					case 0x04:
						BaseDevice = "FenmeTix Translator";
						DeviceVersion = "V 3.2";
						Outputs = "1";
						break;
					case 0x05:
						BaseDevice = "FenmeTix Translator XL";
						DeviceVersion = "V 1.6";
						Outputs = "2";
						break;
					case 0x06:
						BaseDevice = "FenmeTix Ethernet";
						DeviceVersion = "V 1.2";
						Outputs = "1";
						break;
					case 0x07:
						BaseDevice = "FenmeTix Ethernet / PoE";
						if ((source.features & 0x02000000) != 0)
							BaseDevice = BaseDevice + " IRDB";
						DeviceVersion = "V 2.2 / V 1.3";
						if ((source.features & 0x40000000) != 0)
							Outputs = "2";
						else
							Outputs = "1";
						break;
					case 0x08:
						BaseDevice = "FenmeTix Ethernet / PoE";
						if ((source.features & 0x02000000) != 0)
							BaseDevice = BaseDevice + " IRDB";
						DeviceVersion = "V 2.3 / V 2.1";
						if ((source.features & 0x40000000) != 0)
							Outputs = "2";
						else
							Outputs = "1";
						break;
					case 0x09:
						BaseDevice = "FenmeTix Ethernet";
						if ((source.features & 0x02000000) != 0)
							BaseDevice = BaseDevice + " IRDB";
						DeviceVersion = "V 3.5";
						if ((source.features & 0x40000000) != 0)
							Outputs = "2";
						else
							Outputs = "1";
						if ((source.features2 & 0x00040000) != 0)
							Features = "AUX RS232 Port";
						// Receiver code 4 in features3 keeps 455 kHz in the combined text; every
						// other code reports 38 kHz.
						if ((source.features3 & 0x07) == 0x04)
							InternalReceivers[0] = "455kHz / Codelearning";
						else
							InternalReceivers[0] = "38kHz / Codelearning";
						break;
					case 0x0a:
						BaseDevice = "FenmeTix Micro WiFi";
						if ((source.features & 0x02000000) != 0)
							BaseDevice = BaseDevice + " IRDB";
						DeviceVersion = "V 1.2";
						Outputs = "-";
						break;
					case 0x0b:
						BaseDevice = "FenmeTix LAN I/O";
						DeviceVersion = "V 1.5";
						if ((source.features & 0x10000000) != 0)
							Outputs = "4";
						else
							Outputs = "2";
						Features = "AUX RS232 Port";
						InternalReceivers[0] = "38kHz / 455kHz / Codelearning";
						break;
					case 0x0c:
						BaseDevice = "FenmeTix LAN I/O Controller";
						DeviceVersion = "V 1.5";
						if ((source.features & 0x10000000) != 0)
							Outputs = "4";
						else
							Outputs = "2";
						Features = "AUX RS232 Port";
						break;
					case 0x0d:
						if ((source.features & 0x02000000) != 0)
							BaseDevice = "FenmeTix Mediacontroller";
						else
							BaseDevice = "FenmeTix RS232";
						DeviceVersion = "V 3.6";
						Outputs = "1";
						break;
					case 0x0e:
						if ((source.features & 0x02000000) != 0)
							BaseDevice = "FenmeTix Mediacontroller";
						else
							BaseDevice = "FenmeTix RS232";
						DeviceVersion = "V 3.8";
						Outputs = "1";
						break;
					case 0x0f:
						BaseDevice = "FenmeTix IR Bus";
						DeviceVersion = "V 3.5";
						Outputs = "1";
						break;
					case 0x10:
						BaseDevice = "FenmeTix IR Bus";
						DeviceVersion = "V 3.8";
						Outputs = "1";
						break;
					case 0x11:
						BaseDevice = "FenmeTix WiFi";
						if ((source.features & 0x02000000) != 0)
							BaseDevice = BaseDevice + " IRDB";
						DeviceVersion = "V 1.5";
						if ((source.features & 0x40000000) != 0)
							Outputs = "2";
						else
							Outputs = "1";
						if ((source.features2 & 0x00040000) != 0)
							Features = "AUX RS232 Port";
						break;
					case 0x12:
						BaseDevice = "FenmeTix LAN Controller";
						DeviceVersion = "V 1.2";
						Outputs = "4";
						break;
					case 0x13:
						BaseDevice = "FenmeTix LAN Controller XL";
						DeviceVersion = "V 1.2";
						Outputs = "8";
						Features = "AUX RS232 Port";
						break;
					case 0x14:
						BaseDevice = "FenmeTix LAN Controller XXL";
						DeviceVersion = "V 1.2";
						Outputs = "16";
						Features = "AUX RS232 Port";
						InternalReceivers[0] = "38kHz / Codelearning";
						break;
					case 0x15:
						BaseDevice = "FenmeTix LAN Controller Multistream 16";
						DeviceVersion = "V 1.3";
						Outputs = "16";
						Features = "AUX RS232 Port";
						InternalReceivers[0] = "-";
						InternalReceivers[1] = "";
						break;
					case 0x16:
						BaseDevice = "FenmeTix OEM";
						break;
					case 0x17:
						BaseDevice = "FenmeTix PoE";
						if ((source.features & 0x02000000) != 0)
							BaseDevice = BaseDevice + " IRDB";
						DeviceVersion = "V 1.3A";
						if ((source.features & 0x40000000) != 0)
							Outputs = "2";
						else
							Outputs = "1";
						break;
					// Case order in a switch has no effect, so 0x19 listed before 0x18 is
					// harmless.
					case 0x19:
						BaseDevice = "FenmeTix LAN Controller";
						DeviceVersion = "V 2.3";
						Outputs = "4";
						Features = "AUX RS232 Port";
						break;
					case 0x18:
						BaseDevice = "FenmeTix LAN Controller XL";
						DeviceVersion = "V 2.3";
						Outputs = "8";
						Features = "AUX RS232 Port";
						break;
					case 0x1a:
						BaseDevice = "FenmeTix LAN Controller Multistream";
						DeviceVersion = "V 2.0";
						// The first set bit wins: bit 28 gives 4 outputs and bit 29 gives 8.
						// Neither gives 16, plus the AUX port feature.
						if ((source.features & 0x10000000) != 0)
							Outputs = "4";
						else if ((source.features & 0x20000000) != 0)
							Outputs = "8";
						else
						{
							Outputs = "16";
							Features = "AUX RS232 Port";
						}
						InternalReceivers[0] = "-";
						InternalReceivers[1] = "";
						break;
				}
			}

			IRVersion = source.version;
			
			// Only the 294-byte stream layout fills lanversion, so other sources arrive null and
			// are turned into an empty string.
			LANVersion = source.lanversion;
			if (LANVersion == null) LANVersion = "";

			// After the 16-character marker, which is accepted in either case, the MAC text sits
			// at 16-32 (17 characters, six hex pairs joined by dashes) and the IP text at 34-49.
			if (source.remote2.Length > 16)
			{
				if (source.remote2.StartsWith("@@@~~~lan~~~@@@") || source.remote2.StartsWith("@@@~~~LAN~~~@@@"))
				{
					MAC = source.remote2.Substring(16,17);
					IP = source.remote2.Substring(34,16);
					// Returning here keeps the parsed pair. A MAC not starting with "00-", or a
					// remote2 without the marker, falls through and both become "-".
					if (MAC.StartsWith("00-")) return; 
				}
			}
			MAC = "-";
			IP = "-";
		}
	}
	
}
