// STAND-IN for the FenmeTix server, which drives the IR, LCD and IO devices and can't be had here.
// It plays one LAN device (bus 0, unit 0) with state of its own, so that FenmeTix.NET.CalriTix and
// the dialogs can run: remotes and commands from data.txt, the device's status record, translator
// and IRDB files, HTML pages (html/) and firmware files (firmware/) beside it. Every action prints
// one line; a line "remote command" typed on standard input is pushed to all clients as a received
// IR code. Usage: FenmeTixServer.exe [-port N] [options of the real server, shown at start].
//
// Protocol details the client code leaves open, settled here and in CalriTix alike:
// - A request is a command class's toByte(); its length follows from the command byte.
// - A reply is STATUSTYPE (client id, total length with the header, status type) and a payload.
// - An action that succeeds is answered by a status (type 1) with netstatus 0; errors carry
//   netstatus > 0 (35 = file exists), level 1 for errors and 4 for information.
// - A list page's offset travels in the request's adress field (bytes 4-7); GETREMOTES pages hold
//   10 remotes, GETCOMMANDS 20 commands, TRANSFILE 30 records, IRDBFILE 12 records, LISTFIRMWARE 10.
// - The bus of LISTFIRMWARE, FLASHFIRMWARE and SSIDLIST travels in the mode byte.
// - LCDSTATUS is answered with type 0x0C (NETWORKLCDSTAT); LISTFILES 0x32 (mode 0 translator,
//   1 IRDB, 2 HTML files) and FLASHHTML 0x39 are answered with type 0x16, a NUL-ended text.
// - READ_ANALOG_EX travels as RS232Command: bus in adr, mode in parameter, the number of inputs in
//   the timeout field (a mask of the inputs for mode 1), sensor ids as data; mode 16 asks for the
//   OneWire sensor ids, mode 10 (resolution in bits 6-7) for the temperatures of those ids.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using FenmeTix.NET;

namespace FenmeTix.Stubs
{
	public class FenmeTixServer
	{
		const int RecordSize = 294;
		static readonly Encoding Ascii = Encoding.ASCII;

		readonly string dataDir;
		readonly object gate = new object();
		readonly List<KeyValuePair<string, List<string[]>>> remotes = new List<KeyValuePair<string, List<string[]>>>();
		readonly List<string[]> ssids = new List<string[]>();
		readonly byte[] analogModes = new byte[16];
		readonly short[] analogValues = new short[16];
		readonly List<KeyValuePair<byte[], short>> sensors = new List<KeyValuePair<byte[], short>>();
		readonly Dictionary<string, List<byte[]>> translations = new Dictionary<string, List<byte[]>>(StringComparer.OrdinalIgnoreCase);
		readonly Dictionary<string, List<byte[]>> irdbs = new Dictionary<string, List<byte[]>>(StringComparer.OrdinalIgnoreCase);
		readonly List<Client> clients = new List<Client>();
		TcpListener listener;

		/// <summary>The status records of the devices, bus * 16 + unit, laid out as NETWORKMODEEX3
		/// reads them; the emulated device is at bus 0, unit 0, and "device bus unit" lines of
		/// data.txt add copies of it.</summary>
		public readonly byte[][] Devices = new byte[128][];

		public byte[] Device
		{
			get { return Devices[0]; }
		}
		public byte[] SysParam, WlanParam, AnalogLevel;
		public readonly byte[] Lcd = new byte[160];
		public readonly byte[] LcdGlyphs = new byte[160];
		public string StartupText = "";
		public bool ClockRunning;
		/// <summary>One line for each action, as printed.</summary>
		public readonly List<string> Log = new List<string>();

		class Client
		{
			public Socket Socket;
			public List<byte[]> Pending = new List<byte[]>();   // records sent before a save or flash
			public string TransFile = "", IrdbFile = "";
		}

		public FenmeTixServer(string dataDir)
		{
			this.dataDir = dataDir;
			Devices[0] = new byte[RecordSize];
			foreach (string raw in File.ReadAllLines(Path.Combine(dataDir, "data.txt")))
			{
				string[] f = raw.Split(new[] { ' ', '\t' }, StringSplitOptions.RemoveEmptyEntries);
				if (f.Length < 2 || f[0].StartsWith("#")) continue;
				switch (f[0])
				{
					case "device": AddDevice(int.Parse(f[1]), int.Parse(f[2])); break;
					case "command": AddCommand(f[1], f.Length > 2 ? f[2] : null, f.Length > 3 ? string.Join(" ", f.Skip(3)) : ""); break;
					case "ssid": ssids.Add(f.Skip(1).ToArray()); break;
					case "analog": analogModes[int.Parse(f[1])] = byte.Parse(f[2]); analogValues[int.Parse(f[1])] = short.Parse(f[3]); break;
					case "sensor": sensors.Add(new KeyValuePair<byte[], short>(Hex(f[1]), short.Parse(f[2]))); break;
				}
			}
			// The device: a LAN controller, firmware new enough for the extended mode dialog, with
			// the translator, IRDB, HTML, analog and OneWire features.
			Device[4] = 0x03;
			Put(Device, 12, Capabilities.FN_IR | Capabilities.FN_SER | Capabilities.FN_TRANSL | Capabilities.FN_LAN | Capabilities.FN_IRDB | Capabilities.FN_HTML, 4);
			Put(Device, 16, Capabilities.FN2_ONEWIRE | Capabilities.FN2_STATEIO_ANALOG, 4);
			Put(Device, 20, Capabilities.FN3_ANALOG_LEVEL | Capabilities.FN3_WLAN | Capabilities.FN3_TRANSLATOR_IRDB | 2, 4);   // 38 kHz receiver
			Device[28] = 0x02;                                                                 // which is used
			Put(Device, 24, Capabilities.FN4_DEVICETYPE_LAN_2_3, 4);
			PutText(Device, 74, "D6.05.10", 8);                                                // D: with a display
			PutField(Device, 284, "L3.01.05", 10);
		}

		// ---- state helpers

		/// <summary>Another device like the first one, at bus and unit.</summary>
		public void AddDevice(int bus, int unit)
		{
			Devices[bus * 16 + unit] = Devices[0];
		}

		List<string[]> Commands(string remote)
		{
			foreach (var r in remotes) if (string.Equals(r.Key, remote, StringComparison.OrdinalIgnoreCase)) return r.Value;
			return null;
		}

		/// <summary>The command of a remote, { name, IR code }, or null.</summary>
		string[] Command(string remote, string command)
		{
			List<string[]> list = Commands(remote);
			return list == null ? null : list.Find(x => string.Equals(x[0], command, StringComparison.OrdinalIgnoreCase));
		}

		/// <summary>Stores a command (and its IR code) under a remote, which is made if new.</summary>
		public void AddCommand(string remote, string command, string code)
		{
			lock (gate)
			{
				List<string[]> list = Commands(remote);
				if (list == null) remotes.Add(new KeyValuePair<string, List<string[]>>(remote, list = new List<string[]>()));
				if (command == null) return;
				list.RemoveAll(c => string.Equals(c[0], command, StringComparison.OrdinalIgnoreCase));
				list.Add(new[] { command, code ?? "" });
			}
		}

		static void Put(byte[] b, int off, long value, int len)
		{
			for (int i = 0; i < len; i++) b[off + i] = (byte)(value >> (8 * i));
		}

		static void PutText(byte[] b, int off, string s, int len)
		{
			Array.Clear(b, off, len);
			byte[] t = Ascii.GetBytes(s ?? "");
			Array.Copy(t, 0, b, off, Math.Min(len, t.Length));
		}

		/// <summary>A text field of the status record: blank-padded, or all NUL when empty.</summary>
		static void PutField(byte[] b, int off, string s, int len)
		{
			PutText(b, off, s == "" ? "" : s.PadRight(len), len);
		}

		static string GetText(byte[] b, int off, int len)
		{
			int end = off;
			while (end < off + len && end < b.Length && b[end] != 0) end++;
			return Ascii.GetString(b, off, end - off).Trim();
		}

		static byte[] Hex(string s)
		{
			s = s.Replace(" ", "");
			byte[] b = new byte[s.Length / 2];
			for (int i = 0; i < b.Length; i++) b[i] = Convert.ToByte(s.Substring(i * 2, 2), 16);
			return b;
		}

		void Print(string line)
		{
			lock (Log) Log.Add(line);
			Console.WriteLine(line);
		}

		public string Version
		{
			get { return GetText(Device, 74, 8); }
		}

		// ---- network

		public int Start(int port)
		{
			listener = new TcpListener(IPAddress.Loopback, port);
			listener.Start();
			Thread t = new Thread(Accept) { IsBackground = true };
			t.Start();
			return ((IPEndPoint)listener.LocalEndpoint).Port;
		}

		public void Stop()
		{
			listener.Stop();
			lock (clients) foreach (Client c in clients) c.Socket.Close();
		}

		void Accept()
		{
			try
			{
				while (true)
				{
					Client c = new Client { Socket = listener.AcceptSocket() };
					lock (clients) clients.Add(c);
					Print("CONNECT " + c.Socket.RemoteEndPoint);
					new Thread(() => Serve(c)) { IsBackground = true }.Start();
				}
			}
			catch (Exception e) when (e is SocketException || e is ObjectDisposedException) { }
		}

		/// <summary>Pushes a received IR code to every client.</summary>
		public void Push(string remote, string command)
		{
			string code = "";
			lock (gate)
			{
				string[] c = Command(remote, command);
				if (c != null) code = c[1];
			}
			Print("RECEIVE remote=" + remote + " command=" + command);
			byte[] p = Recv(remote, command, code);
			lock (clients) foreach (Client c in clients.ToArray()) Reply(c, FenmeTixCommand.STATUS_RECEIVE, p);
		}

		static byte[] Recv(string remote, string command, string data)
		{
			byte[] p = new byte[NETWORKRECV.size];
			PutText(p, 4, remote, 80);
			PutText(p, 84, command, 20);
			PutText(p, 104, data, NETWORKRECV.size - 105);
			return p;
		}

		void Reply(Client c, short type, byte[] payload)
		{
			byte[] b = new byte[payload.Length + 8];
			Put(b, 4, b.Length, 2);
			Put(b, 6, type, 2);
			payload.CopyTo(b, 8);
			try { lock (c) c.Socket.Send(b); } catch (Exception e) when (e is SocketException || e is ObjectDisposedException) { }
		}

		static byte[] StatusPayload(int netstatus, int level, string message)
		{
			byte[] p = new byte[NETWORKSTATUS.size - 8];
			Put(p, 2, netstatus, 2);
			Put(p, 4, level, 2);
			PutText(p, 8, message, p.Length - 9);
			return p;
		}

		void Status(Client c, int netstatus, int level, string message, short type = FenmeTixCommand.STATUS_MESSAGE)
		{
			Reply(c, type, StatusPayload(netstatus, level, message));
		}

		void Ok(Client c, short type = FenmeTixCommand.STATUS_MESSAGE)
		{
			Status(c, 0, 0, "", type);
		}

		static byte[] Page(int offset, int count, int total, int recordSize)
		{
			byte[] p = new byte[8 + Math.Max(count, 0) * recordSize];
			Put(p, 0, offset, 2);
			Put(p, 2, count, 2);
			Put(p, 4, total, 2);
			Put(p, 6, Math.Max(total - offset - count, 0), 2);
			return p;
		}

		/// <summary>Length of a request, from its command byte (and the record type of STOREIRDB).</summary>
		static int RequestSize(byte netcommand)
		{
			switch (netcommand)
			{
				case FenmeTixCommand.LCD:
				case FenmeTixCommand.LCDINIT: return 214;
				case FenmeTixCommand.STORETRANS: return 136;
				case FenmeTixCommand.STOREIRDB: return 392;
				case FenmeTixCommand.SETSTATEX2: return 238;
				case FenmeTixCommand.STOREWLAN: return 146;
				case FenmeTixCommand.WRITE_SYSPARAM: return 211;
				case FenmeTixCommand.LEARNLINK: return 5512;
				case FenmeTixCommand.READ_ANALOG_EX: return 272;
				case FenmeTixCommand.SETSTATEX3: return 270;
				case FenmeTixCommand.SET_ANALOGLEVEL: return 419;
				case CalriTix.FLASHHTML: return 1113;
				default: return 113;
			}
		}

		static bool ReadFull(Socket s, byte[] b, int off, int len)
		{
			while (len > 0)
			{
				int n = s.Receive(b, off, len, SocketFlags.None);
				if (n == 0) return false;
				off += n; len -= n;
			}
			return true;
		}

		void Serve(Client c)
		{
			try
			{
				byte[] head = new byte[1];
				while (ReadFull(c.Socket, head, 0, 1))
				{
					byte[] req = new byte[RequestSize(head[0])];
					req[0] = head[0];
					if (!ReadFull(c.Socket, req, 1, req.Length - 1)) break;
					// An IRDB header (type 9 or 18 and up) is longer than an IRDB record.
					if (req[0] == FenmeTixCommand.STOREIRDB && (req[17] == 9 || req[17] >= 18))
					{
						Array.Resize(ref req, 1264);
						if (!ReadFull(c.Socket, req, 392, 1264 - 392)) break;
					}
					if (req[0] == FenmeTixCommand.CLOSE) break;
					lock (gate) Handle(c, req);
				}
			}
			catch (Exception e) when (e is SocketException || e is ObjectDisposedException) { }
			lock (clients) clients.Remove(c);
			c.Socket.Close();
		}

		// ---- requests

		void Handle(Client c, byte[] q)
		{
			string remote = GetText(q, 12, 80), command = GetText(q, 92, 20);
			uint adress = BitConverter.ToUInt32(q, 4);
			byte mode = q[1];
			switch (q[0])
			{
				case FenmeTixCommand.SEND:
					if (Command(remote, command) == null)
					{
						Status(c, 4, 1, "Unknown remote or command: " + remote + " " + command);
						break;
					}
					Print("SEND remote=" + remote + " command=" + command + " address=0x" + adress.ToString("X8"));
					Ok(c);
					break;
				case FenmeTixCommand.LRNCOM:
					{
						if (remote == "" || command == "") { Status(c, 7, 1, "Remote and command needed"); break; }
						// The device learns the command; it is kept under the remote (made if new).
						AddCommand(remote, command, "");
						byte[] p = new byte[264];
						p[2] = 1;                                  // learned
						p[3] = 38;                                 // carrier in kHz
						PutField(p, 4, remote, 80);
						Put(p, 84, 1, 2);
						Put(p, 86, Commands(remote).Count, 2);
						PutField(p, 88, command, 176);
						Print("LEARN remote=" + remote + " command=" + command);
						Reply(c, FenmeTixCommand.STATUS_LEARN, p);
						break;
					}
				case FenmeTixCommand.LEARNLINK:
					{
						string target = GetText(q, 112, 5400);
						AddCommand(remote, command, "");
						Print("LINK remote=" + remote + " command=" + command + " target=" + target);
						Ok(c);
						break;
					}
				case FenmeTixCommand.GET_IRCODE:
					{
						string[] cmd = Command(remote, command);
						if (cmd == null || cmd[1] == "") { Status(c, 4, 1, "No IR code for " + remote + " " + command); break; }
						byte[] code = Hex(cmd[1]);
						byte[] p = new byte[NETWORKLEARN.size - 8];
						Put(p, 2, code.Length, 2);
						code.CopyTo(p, 4);
						Print("GETIRCODE remote=" + remote + " command=" + command);
						Reply(c, FenmeTixCommand.STATUS_LEARNDIRECT, p);
						break;
					}
				case FenmeTixCommand.GETREMOTES:
					{
						int count = Math.Max(0, Math.Min(10, remotes.Count - (int)adress));
						byte[] p = Page((int)adress, count, remotes.Count, REMOTELINE.size);
						for (int i = 0; i < count; i++)
						{
							Put(p, 8 + i * REMOTELINE.size, 0xFFFF, 4);
							PutText(p, 16 + i * REMOTELINE.size, remotes[(int)adress + i].Key, 80);
						}
						Reply(c, FenmeTixCommand.STATUS_REMOTELIST, p);
						break;
					}
				case FenmeTixCommand.GETCOMMANDS:
					{
						List<string[]> list = Commands(remote);
						if (list == null) { Status(c, 2, 1, "Unknown remote: " + remote); break; }
						int count = Math.Max(0, Math.Min(20, list.Count - (int)adress));
						byte[] p = Page((int)adress, count, list.Count, 20);
						for (int i = 0; i < count; i++) PutText(p, 8 + i * 20, list[(int)adress + i][0], 20);
						Reply(c, FenmeTixCommand.STATUS_COMMANDLIST, p);
						break;
					}
				case FenmeTixCommand.LISTBUS:
					{
						byte[] p = Page(0, 1, 1, 88);
						Array.Resize(ref p, 8 + 40 * 88);
						Array.Copy(Device, 12, p, 8, 8);
						PutText(p, 16, "FenmeTix LAN Controller", 60);
						PutText(p, 76, Version, 8);
						Array.Copy(Device, 20, p, 84, 8);
						Array.Copy(Device, 5, p, 92, 2);
						Array.Copy(Device, 28, p, 94, 2);
						Reply(c, FenmeTixCommand.STATUS_BUSLIST, p);
						break;
					}
				case FenmeTixCommand.STATUSEX3:
				case FenmeTixCommand.STATUSEX3_SHORT:
					{
						byte[] p = new byte[12 + 128 * RecordSize];
						for (int i = 0; i < 128; i++)
						{
							if (Devices[i] == null) continue;
							p[3] = (byte)Math.Max(p[3], i / 16 + 1);   // buses
							Devices[i].CopyTo(p, 12 + i * RecordSize);
							// The units of a bus that holds several report FN3_MULTISTREAM.
							int features3 = 12 + i * RecordSize + 20;
							if (Devices.Skip(i & ~15).Take(16).Count(d => d != null) > 1)
								Put(p, features3, BitConverter.ToUInt32(p, features3) | Capabilities.FN3_MULTISTREAM, 4);
						}
						Reply(c, FenmeTixCommand.STATUS_DEVICEMODEEX3, p);
						break;
					}
				case FenmeTixCommand.SETSTATEX3:
				case FenmeTixCommand.SETSTATEX2:
					{
						// The address is unit + bus * 256; unit 0x2A sets every unit of the bus.
						int bus = (int)(adress >> 8) & 7, unit = (int)(adress & 0xFF);
						bool all = unit == 0x2A;
						if (!all && (unit > 15 || Devices[bus * 16 + unit] == null)) { Status(c, 3, 1, "No device at " + bus + "." + unit); break; }
						for (int u = 0; u < 16; u++)
							if (Devices[bus * 16 + u] != null && (all || u == unit)) SetMode(Devices[bus * 16 + u] = (byte[])Devices[bus * 16 + u].Clone(), q);
						Print("SETMODE device=" + bus + "." + (all ? "all" : unit.ToString()) + " mode=0x" + mode.ToString("X2") + " ext=0x" + q[216].ToString("X2") + " ext2=0x" + q[217].ToString("X2"));
						Ok(c);
						break;
					}
				case FenmeTixCommand.WRITE_SYSPARAM:
					SysParam = q;
					Print("SYSPARAM " + q.Length + " bytes udp_port=" + (q[200] * 256 + q[201]));
					Ok(c);
					break;
				case FenmeTixCommand.STOREWLAN:
					WlanParam = q;
					Print("WLAN ssid=" + GetText(q, 100, 32) + " ip=" + q[19] + "." + q[20] + "." + q[21] + "." + q[22]);
					Ok(c);
					break;
				case FenmeTixCommand.READ_SYSPARAM:
					{
						// SYSPARMSTATUSBUFFER is laid out as the parameters of SYSPARAMCOMMAND, without
						// the 4-byte slot after the broadcast relay byte (request bytes 195-198).
						byte[] p = new byte[195];
						if (SysParam != null)
						{
							Array.Copy(SysParam, 12, p, 0, 183);
							Array.Copy(SysParam, 199, p, 183, 12);
						}
						Reply(c, FenmeTixCommand.STATUS_SYSPARAMETER, p);
						break;
					}
				case FenmeTixCommand.WLANPARAM:
					{
						// WLANSTATUSBUFFER: the settings of WLANCONFIGCOMMAND from its address field on,
						// then the connection (not connected), the time zone, MAC and interface.
						byte[] p = new byte[128];
						if (WlanParam != null)
						{
							Array.Copy(WlanParam, 19, p, 0, 118);
							p[120] = WlanParam[139];
						}
						Reply(c, FenmeTixCommand.STATUS_WLANPARAMETER, p);
						break;
					}
				case FenmeTixCommand.SSIDLIST:
					{
						byte[] p = Page(0, ssids.Count, ssids.Count, 0);
						Array.Resize(ref p, 8 + 32 * 34);
						for (int i = 0; i < ssids.Count && i < 32; i++)
						{
							PutText(p, 8 + i * 32, ssids[i][0], 32);
							p[8 + 32 * 32 + i] = byte.Parse(ssids[i][1]);
							p[8 + 32 * 33 + i] = byte.Parse(ssids[i][2]);
						}
						Print("SSIDLIST bus=" + mode);
						Reply(c, FenmeTixCommand.STATUS_SSIDLIST, p);
						break;
					}
				case FenmeTixCommand.READ_ANALOG_EX:
					Analog(c, q);
					break;
				case FenmeTixCommand.SET_ANALOGLEVEL:
					AnalogLevel = q;
					Print("ANALOGLEVEL level=" + BitConverter.ToUInt16(q, 12) + " output=" + BitConverter.ToUInt16(q, 2)
						+ " on=" + GetText(q, 19, 80) + "/" + GetText(q, 339, 20) + " off=" + GetText(q, 179, 80) + "/" + GetText(q, 379, 20));
					Ok(c);
					break;
				case FenmeTixCommand.LISTFIRMWARE:
					Firmware(c, (int)adress);
					break;
				case FenmeTixCommand.FLASHFIRMWARE:
					FlashFirmware(c, remote);
					break;
				case FenmeTixCommand.LCD:
					if (q[2] == LcdCommand.DATA)
					{
						Array.Copy(q, 14, LcdGlyphs, 0, 160);
						Print("LCD special characters set");
					}
					else
					{
						Array.Copy(q, 14, Lcd, 0, 160);
						Print("LCD |" + string.Join("|", Enumerable.Range(0, 4).Select(r => Ascii.GetString(Lcd, r * 40, 40).TrimEnd())) + "|");
					}
					Ok(c);
					break;
				case FenmeTixCommand.LCDINIT:
					StartupText = GetText(q, 14, 160);
					Print("LCDINIT text=" + StartupText.Replace("\n", "|"));
					Ok(c);
					break;
				case FenmeTixCommand.LCDSTATUS:
					{
						byte[] p = new byte[12];
						p[8] = 40;
						p[9] = 4;
						p[10] = 3;                                 // has a clock, advanced display
						Reply(c, CalriTix.STATUS_LCDINFO, p);
						break;
					}
				case FenmeTixCommand.STARTCLOCK:
					ClockRunning = true;
					Print("CLOCK started");
					Ok(c);
					break;
				case FenmeTixCommand.RESET:
					Array.Clear(Lcd, 0, Lcd.Length);
					ClockRunning = false;
					Print("RESET device");
					Ok(c);
					break;
				case FenmeTixCommand.STORETRANS:
					if (BitConverter.ToUInt32(q, 12) == 0) c.Pending.Clear();
					c.Pending.Add(q);
					Ok(c, FenmeTixCommand.STATUS_TRANSLATE);
					break;
				case FenmeTixCommand.SAVETRANS:
					Save(c, translations, remote, mode, FenmeTixCommand.STATUS_TRANSLATE);
					break;
				case FenmeTixCommand.TRANSFILE:
					Read(c, translations, ref c.TransFile, remote, (int)adress, 30, 136, FenmeTixCommand.STATUS_TRANSLATIONFILE, 0);
					break;
				case FenmeTixCommand.STOREIRDB:
					if (q.Length == 1264) c.Pending.Clear();
					c.Pending.Add(q);
					Ok(c, FenmeTixCommand.STATUS_IRDB);
					break;
				case FenmeTixCommand.SAVEIRDB:
					Save(c, irdbs, remote, mode, FenmeTixCommand.STATUS_IRDB);
					break;
				case FenmeTixCommand.IRDBFILE:
					if (mode == IRDBModes.IRDB_HEADER)
					{
						List<byte[]> file;
						if (!irdbs.TryGetValue(remote, out file)) { Status(c, 5, 1, "IRDB file not found: " + remote); break; }
						c.IrdbFile = remote;
						byte[] p = Page(0, 1, file.Count, 1264);
						Array.Copy(file[0], 0, p, 8, file[0].Length);
						Blanks(p, 8, TextFields(1264));
						Reply(c, FenmeTixCommand.STATUS_IRDBFILE, p);
					}
					else
					{
						Read(c, irdbs, ref c.IrdbFile, "", (int)adress, 12, 392, FenmeTixCommand.STATUS_IRDBFILE, 1);
					}
					break;
				case FenmeTixCommand.FLASHTRANS:
				case FenmeTixCommand.FLASHIRDB:
					Flash(c, q[0] == FenmeTixCommand.FLASHTRANS, adress);
					break;
				case FenmeTixCommand.CLEARFLASH:
					Print("CLEARFLASH device=" + (adress >> 8) + "." + (adress & 0xFF));
					Ok(c);
					break;
				case CalriTix.LISTFILES:
					{
						string text = "";
						if (mode == 0) text = string.Join(";", translations.Keys);
						if (mode == 1) text = string.Join(";", irdbs.Keys);
						if (mode == 2)
							foreach (FileInfo f in HtmlPages())
								text += f.Name + ";" + f.Length + ";" + f.LastWriteTime.ToString("dd.MM.yyyy") + ";";
						Reply(c, CalriTix.STATUS_TEXT, Ascii.GetBytes(text + "\0"));
						break;
					}
				case CalriTix.FLASHHTML:
					{
						string[] names = GetText(q, 12, 1100).Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
						long bytes = 0;
						foreach (string n in names)
						{
							FileInfo f = HtmlPages().FirstOrDefault(x => string.Equals(x.Name, n, StringComparison.OrdinalIgnoreCase));
							if (f == null) { Status(c, 5, 1, "HTML page not found: " + n); return; }
							bytes += f.Length;
						}
						Print("FLASHHTML pages=" + string.Join(",", names) + " bytes=" + bytes);
						Reply(c, CalriTix.STATUS_TEXT, Ascii.GetBytes(bytes + "\0"));
						break;
					}
				default:
					Print("COMMAND 0x" + q[0].ToString("X2") + " remote=" + remote + " command=" + command);
					Ok(c);
					break;
			}
		}

		/// <summary>Takes the settings of a mode command (MODECOMMANDEX, or MODECOMMANDEX3 with the
		/// second extended mode, status inputs and RS232 modes) into a status record.</summary>
		static void SetMode(byte[] d, byte[] q)
		{
			d[4] = q[1];
			Array.Copy(q, 212, d, 0, 4);          // target mask
			d[5] = q[216];
			d[6] = q[217];
			Array.Copy(q, 224, d, 28, 8);         // extended mode bytes
			PutField(d, 84, GetText(q, 12, 80), 80);
			PutField(d, 164, GetText(q, 92, 20), 20);
			PutField(d, 184, GetText(q, 112, 80), 80);
			PutField(d, 264, GetText(q, 192, 20), 20);
			if (q[0] != FenmeTixCommand.SETSTATEX3) return;
			Array.Copy(q, 232, d, 36, 8);         // extended mode 2 bytes
			Array.Copy(q, 240, d, 44, 14);        // status inputs
			Array.Copy(q, 254, d, 58, 16);        // RS232 modes
		}

		IEnumerable<FileInfo> HtmlPages()
		{
			DirectoryInfo d = new DirectoryInfo(Path.Combine(dataDir, "html"));
			return d.Exists ? d.GetFiles().OrderBy(f => f.Name) : Enumerable.Empty<FileInfo>();
		}

		/// <summary>Stores the records sent since the last save under the name.</summary>
		void Save(Client c, Dictionary<string, List<byte[]>> files, string name, byte mode, short type)
		{
			if (files.ContainsKey(name) && mode != FileModes.FILE_MODE_OVERWRITE)
			{
				Status(c, 35, 1, "File exists: " + name, type);
				return;
			}
			files[name] = new List<byte[]>(c.Pending);
			Print("SAVE " + (type == FenmeTixCommand.STATUS_IRDB ? "IRDB" : "TRANSLATION") + " name=" + name + " records=" + c.Pending.Count);
			Ok(c, type);
		}

		/// <summary>A page of a stored file from offset (skipping `first` records, the IRDB header);
		/// a request without a name goes on in the file read before.</summary>
		void Read(Client c, Dictionary<string, List<byte[]>> files, ref string current, string name, int offset, int pageSize, int recordSize, short type, int first)
		{
			if (name != "") current = name;
			List<byte[]> file;
			if (!files.TryGetValue(current, out file)) { Status(c, 5, 1, "File not found: " + current); return; }
			int index = Math.Max(offset - first, 0), total = file.Count - first;
			int count = Math.Max(0, Math.Min(pageSize, total - index));
			byte[] p = Page(offset, count, total, recordSize);
			Array.Resize(ref p, 8 + pageSize * recordSize);
			for (int i = 0; i < count; i++)
			{
				byte[] r = file[first + index + i];
				Array.Copy(r, 0, p, 8 + i * recordSize, recordSize);
				Blanks(p, 8 + i * recordSize, TextFields(r.Length));
			}
			Put(p, 6, total - index - count, 2);
			Reply(c, type, p);
		}

		/// <summary>The text fields (offset, length) of a stored record, which are read back padded
		/// with blanks, as the clients trim them.</summary>
		static int[] TextFields(int recordSize)
		{
			switch (recordSize)
			{
				case 136: return new[] { 24, 100 };                 // translation: remote, command
				case 392: return new[] { 36, 356 };                 // IRDB record: remote, command, action
				default: return new[] { 20, 140, 216, 1040 };       // IRDB header: texts, remotes, commands
			}
		}

		static void Blanks(byte[] b, int off, int[] fields)
		{
			for (int f = 0; f < fields.Length; f += 2)
				for (int i = off + fields[f]; i < off + fields[f] + fields[f + 1]; i++)
					if (b[i] == 0) b[i] = (byte)' ';
		}

		/// <summary>Flashes the records sent last to the device: the memory status first, then the
		/// result as a receive packet ("F1" translator, "F2" IRDB).</summary>
		void Flash(Client c, bool translator, uint dev)
		{
			List<byte[]> recs = c.Pending;
			int size = recs.Sum(r => r.Length);
			int headers = recs.Count(r => translator ? r[17] == 1 : r[17] == 8);
			byte[] p = Ascii.GetBytes(size.ToString().PadRight(32) + "128K".PadRight(8) + headers.ToString().PadRight(8)
				+ (recs.Count - headers).ToString().PadRight(8) + recs.Count.ToString().PadRight(8));
			Print("FLASH" + (translator ? "TRANS" : "IRDB") + " device=" + (dev >> 8) + "." + (dev & 0xFF) + " records=" + recs.Count + " bytes=" + size);
			Reply(c, FenmeTixCommand.STATUS_IRDBFLASH, p);
			Reply(c, FenmeTixCommand.STATUS_RECEIVE, Recv("", "", translator ? "F1" : "F2"));
		}

		void Analog(Client c, byte[] q)
		{
			byte mode = q[15];
			int n = BitConverter.ToUInt16(q, 2);
			byte[] p = new byte[1 + 16 + 16 * 8];
			p[0] = (byte)p.Length;
			if (mode == 16)
			{
				for (int i = 0; i < sensors.Count && i < 16; i++)
				{
					p[1 + i] = 16;
					sensors[i].Key.CopyTo(p, 17 + i * 8);
				}
			}
			else if ((mode & 0x0F) == 10)
			{
				for (int i = 0; i < n && i < 16; i++)
				{
					byte[] id = new byte[8];
					Array.Copy(q, 16 + i * 8, id, 0, 8);
					int s = sensors.FindIndex(x => x.Key.SequenceEqual(id));
					if (s < 0) continue;
					p[1 + i] = 1;
					Put(p, 17 + i * 8, sensors[s].Value, 2);
				}
			}
			else
			{
				// For the analog inputs the number is a mask of the inputs asked for.
				for (int i = 0; i < 16; i++)
				{
					if ((n >> i & 1) == 0) continue;
					p[1 + i] = analogModes[i];
					Put(p, 17 + i * 8, analogValues[i], 2);
				}
			}
			Print("ANALOG bus=" + q[14] + " inputs=" + n + " mode=" + mode);
			Reply(c, FenmeTixCommand.STATUS_ANALOGINPUT_EX, p);
		}

		FileInfo[] FirmwareFiles()
		{
			DirectoryInfo d = new DirectoryInfo(Path.Combine(dataDir, "firmware"));
			return d.Exists ? d.GetFiles().OrderBy(f => f.Name).ToArray() : new FileInfo[0];
		}

		/// <summary>The version in a firmware file name "Device_D6.10.05.fw".</summary>
		static string FirmwareVersion(string file)
		{
			string n = Path.GetFileNameWithoutExtension(file);
			return n.Substring(n.LastIndexOf('_') + 1);
		}

		void Firmware(Client c, int offset)
		{
			FileInfo[] files = FirmwareFiles();
			int count = Math.Max(0, Math.Min(10, files.Length - offset));
			byte[] p = Page(offset, count, files.Length, FIRMWARELINE.size);
			for (int i = 0; i < count; i++)
			{
				int o = 8 + i * FIRMWARELINE.size;
				string v = FirmwareVersion(files[offset + i].Name);
				Put(p, o, string.CompareOrdinal(v.Substring(1), Version.Substring(1)) > 0 ? 1 : 16, 4);   // valid, or same/older
				PutText(p, o + 8, files[offset + i].Name, 35);
				PutText(p, o + 43, "FenmeTix LAN Controller", 25);
				PutText(p, o + 68, v, 10);
				PutText(p, o + 78, GetText(Device, 284, 10), 10);
			}
			Reply(c, FenmeTixCommand.STATUS_FIRMWARELIST, p);
		}

		void FlashFirmware(Client c, string file)
		{
			FileInfo f = FirmwareFiles().FirstOrDefault(x => x.Name == file);
			if (f == null) { Status(c, 5, 1, "Firmware file not found: " + file); return; }
			Ok(c);
			string v = FirmwareVersion(file);
			Print("FLASHFIRMWARE file=" + file + " version=" + v);
			Status(c, 2, 0, "Flashing " + file, FenmeTixCommand.STATUS_FIRMWAREFLASH);
			for (int level = 0; level <= 100; level += 25)
				Status(c, 1, level, "Writing " + level + "%", FenmeTixCommand.STATUS_FIRMWAREFLASH);
			Status(c, 3, 0, "Verified", FenmeTixCommand.STATUS_FIRMWAREFLASH);
			PutField(Device, 74, v, 8);
			Status(c, 0, 4, "Firmware update OK: " + v);
		}

		public static void Main(string[] args)
		{
			int port = 21000;
			int i = Array.IndexOf(args, "-port");
			if (i >= 0 && i + 1 < args.Length) port = int.Parse(args[i + 1]);
			string dir = AppDomain.CurrentDomain.BaseDirectory;
			FenmeTixServer server = new FenmeTixServer(dir);
			port = server.Start(port);
			Console.WriteLine("FenmeTix server stand-in on 127.0.0.1:" + port + " options: " + string.Join(" ", args));
			string line;
			while ((line = Console.ReadLine()) != null)
			{
				string[] f = line.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
				if (f.Length == 2) server.Push(f[0], f[1]);
			}
			// Without input (started in the background) it serves until ended.
			Thread.Sleep(Timeout.Infinite);
		}
	}
}
