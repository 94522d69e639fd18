using System;
using System.Collections.Generic;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace FenmeTix.NET
{
	/// <summary>
	/// Client of the FenmeTix server (TCP, port 21000 by default). Each request is the toByte() of
	/// a command class; each reply is an 8-byte STATUSTYPE header and a payload that the reply
	/// classes of this assembly parse. A status reply with netstatus 0 means done and gives null;
	/// any other status comes back as a NETWORKSTATUS.
	/// </summary>
	public class CalriTix
	{
		// Protocol details that the command list leaves open; the server keeps the same values.
		public const byte LISTFILES = 0x32;         // file names: mode 0 translator, 1 IRDB, 2 HTML
		public const byte FLASHHTML = 0x39;         // flash HTML pages named "a.htm;b.htm;"
		public const short STATUS_LCDINFO = 0x0C;   // reply to LCDSTATUS: NETWORKLCDSTAT
		public const short STATUS_TEXT = 0x16;      // reply to LISTFILES and FLASHHTML: NUL-ended text

		const int DefaultPort = 21000;
		const int ReplyTimeout = 10000;

		public delegate void IRReceiveEventHandler(object sender, EventArgs e, NETWORKRECV recv);
		public event IRReceiveEventHandler IRReceive;

		readonly Socket socket;
		readonly Queue<STATUSINFO> replies = new Queue<STATUSINFO>();
		Thread receiver;

		/// <summary>
		/// host, or host:port.
		/// </summary>
		public CalriTix(string host) : this(host.Split(':')[0], host.Contains(":") ? int.Parse(host.Split(':')[1]) : DefaultPort) { }

		public CalriTix(string host, int port)
		{
			try
			{
				TcpClient tcp = new TcpClient();
				tcp.Connect(host, port);
				socket = tcp.Client;
			}
			catch (SocketException e)
			{
				throw new FenmeTixConnectionException("Cannot connect to FenmeTix server " + host + ":" + port, e);
			}
		}

		public Socket getSocket()
		{
			return socket;
		}

		/// <summary>
		/// From now on a thread reads every reply: receive packets raise IRReceive, the rest go to
		/// the call that waits for them.
		/// </summary>
		public void StartAsnycReceiver()
		{
			receiver = new Thread(delegate ()
			{
				STATUSINFO p;
				while ((p = ReadPacket(0)) != null)
				{
					if (p.stype.type == FenmeTixCommand.STATUS_RECEIVE)
						OnReceive(p);
					else
						lock (replies) { replies.Enqueue(p); Monitor.PulseAll(replies); }
				}
			});
			receiver.IsBackground = true;
			receiver.Start();
		}

		public void Close()
		{
			try { socket.Send(new NetworkCommand(FenmeTixCommand.CLOSE).toByte()); } catch (SocketException) { }
			socket.Close();
		}

		// ---- reading replies

		STATUSINFO ReadPacket(int ms)
		{
			try
			{
				socket.ReceiveTimeout = ms;
				byte[] head = ReadBytes(8);
				STATUSTYPE st = new STATUSTYPE(head);
				return new STATUSINFO(st, ReadBytes(st.len));
			}
			catch (Exception e) when (e is SocketException || e is ObjectDisposedException)
			{
				return null;
			}
		}

		byte[] ReadBytes(int len)
		{
			byte[] b = new byte[len];
			for (int got = 0; got < len;)
			{
				int n = socket.Receive(b, got, len - got, SocketFlags.None);
				if (n == 0) throw new SocketException((int)SocketError.ConnectionReset);
				got += n;
			}
			return b;
		}

		void OnReceive(STATUSINFO p)
		{
			IRReceiveEventHandler h = IRReceive;
			if (h != null) h(this, EventArgs.Empty, new NETWORKRECV(p.sdata));
		}

		/// <summary>
		/// The next reply of the given type (or a status reply, when status is set); receive
		/// packets met on the way raise IRReceive, others are dropped. Null after ms.
		/// </summary>
		STATUSINFO Next(short type, bool status, int ms)
		{
			DateTime end = DateTime.Now.AddMilliseconds(ms);
			while (true)
			{
				int left = (int)(end - DateTime.Now).TotalMilliseconds;
				if (left <= 0) return null;
				STATUSINFO p;
				if (receiver == null)
				{
					p = ReadPacket(left);
				}
				else
				{
					lock (replies)
					{
						if (replies.Count == 0) Monitor.Wait(replies, left);
						p = replies.Count == 0 ? null : replies.Dequeue();
					}
				}
				if (p == null) { if (!socket.Connected) return null; continue; }
				if (p.stype.type == type || (status && p.stype.type == FenmeTixCommand.STATUS_MESSAGE)) return p;
				if (p.stype.type == FenmeTixCommand.STATUS_RECEIVE) OnReceive(p);
			}
		}

		static NETWORKSTATUS Status(byte[] payload)
		{
			NETWORKSTATUS ns = new NETWORKSTATUS(payload);
			return ns.netstatus == 0 ? null : ns;
		}

		/// <summary>
		/// Sends the request and gives the payload of the reply of that type, a NETWORKSTATUS on
		/// error, or null when nothing came.
		/// </summary>
		object Ask(FenmeTixCommand cmd, short type)
		{
			socket.Send(cmd.toByte());
			STATUSINFO p = Next(type, true, ReplyTimeout);
			if (p == null) return null;
			if (p.stype.type == FenmeTixCommand.STATUS_MESSAGE) return Status(p.sdata);
			return p.sdata;
		}

		/// <summary>
		/// Sends a command whose answer is a status of the given type (STATUS_MESSAGE for most).
		/// </summary>
		NETWORKSTATUS Send(FenmeTixCommand cmd, short type)
		{
			socket.Send(cmd.toByte());
			STATUSINFO p = Next(type, true, ReplyTimeout);
			return p == null ? new NETWORKSTATUS(6, 1, "Timeout waiting for FenmeTix server") : Status(p.sdata);
		}

		NETWORKSTATUS Send(FenmeTixCommand cmd)
		{
			return Send(cmd, FenmeTixCommand.STATUS_MESSAGE);
		}

		static NetworkCommand Request(byte netcommand, string remote, string command, uint adress, byte mode)
		{
			NetworkCommand c = new NetworkCommand(netcommand);
			c.remote = remote;
			c.command = command;
			c.adress = adress;
			c.mode = mode;
			return c;
		}

		static string Text(byte[] payload)
		{
			int end = Array.IndexOf(payload, (byte)0);
			return Encoding.ASCII.GetString(payload, 0, end < 0 ? payload.Length : end);
		}

		// ---- lists (a page's offset travels in the request's adress field)

		public object GetRemotelist()
		{
			object r = Ask(Request(FenmeTixCommand.GETREMOTES, "", "", 0, 0), FenmeTixCommand.STATUS_REMOTELIST);
			if (!(r is byte[])) return r;
			REMOTEBUFFER buf = new REMOTEBUFFER((byte[])r);
			while (buf.count_remaining > 0)
			{
				r = Ask(Request(FenmeTixCommand.GETREMOTES, "", "", (uint)buf.next_offset, 0), FenmeTixCommand.STATUS_REMOTELIST);
				if (!(r is byte[])) return r;
				buf.extend((byte[])r);
			}
			return buf;
		}

		public object GetCommandlist(string remote)
		{
			object r = Ask(Request(FenmeTixCommand.GETCOMMANDS, remote, "", 0, 0), FenmeTixCommand.STATUS_COMMANDLIST);
			if (!(r is byte[])) return r;
			COMMANDBUFFER buf = new COMMANDBUFFER((byte[])r);
			while (buf.count_remaining > 0)
			{
				r = Ask(Request(FenmeTixCommand.GETCOMMANDS, remote, "", (uint)buf.next_offset, 0), FenmeTixCommand.STATUS_COMMANDLIST);
				if (!(r is byte[])) return r;
				buf.extend((byte[])r);
			}
			return buf;
		}

		/// <summary>
		/// The bus lines the server reports, or null.
		/// </summary>
		public BUSLINE[] getBusinfo()
		{
			byte[] r = Ask(Request(FenmeTixCommand.LISTBUS, "", "", 0, 0), FenmeTixCommand.STATUS_BUSLIST) as byte[];
			if (r == null || r.Length < 8) return null;
			BUSBUFFER buf = new BUSBUFFER(r);
			BUSLINE[] lines = new BUSLINE[Math.Max(1, Math.Min((int)buf.count_total, buf.bus.Length))];
			Array.Copy(buf.bus, lines, lines.Length);
			return lines;
		}

		public object GetDeviceModeEx3()
		{
			return DeviceMode(FenmeTixCommand.STATUSEX3);
		}

		public object GetDeviceModeEx3Short()
		{
			return DeviceMode(FenmeTixCommand.STATUSEX3_SHORT);
		}

		object DeviceMode(byte netcommand)
		{
			object r = Ask(Request(netcommand, "", "", 0, 0), FenmeTixCommand.STATUS_DEVICEMODEEX3);
			byte[] d = r as byte[];
			if (d == null) return r;
			NETWORKMODEEX3 m = new NETWORKMODEEX3(d, d.Length);
			MODEINFO info = new MODEINFO(Math.Min((int)m.count, 8));
			info.count = (ushort)info.devadr.Length;
			for (int i = 0; i < info.count; i++)
			{
				info.devadr[i] = m.dev_adr[i];
				for (int j = 0; j <= 15; j++) info.stat[j, i] = m.stat[j, i];
			}
			return info;
		}

		public object getSSIDInfo(byte bus)
		{
			object r = Ask(Request(FenmeTixCommand.SSIDLIST, "", "", 0, bus), FenmeTixCommand.STATUS_SSIDLIST);
			return r is byte[] ? new WLANBUFFER((byte[])r) : r;
		}

		/// <summary>
		/// The system parameters (READ_SYSPARAM) of the device at adress (unit + bus * 256).
		/// </summary>
		public object getSysParameter(uint adress)
		{
			object r = Ask(Request(FenmeTixCommand.READ_SYSPARAM, "", "", adress, 0), FenmeTixCommand.STATUS_SYSPARAMETER);
			return r is byte[] ? new SYSPARMSTATUSBUFFER((byte[])r) : r;
		}

		/// <summary>
		/// The WLAN parameters (WLANPARAM) of the device at adress.
		/// </summary>
		public object getWLANParameter(uint adress)
		{
			object r = Ask(Request(FenmeTixCommand.WLANPARAM, "", "", adress, 0), FenmeTixCommand.STATUS_WLANPARAMETER);
			return r is byte[] ? new WLANSTATUSBUFFER((byte[])r) : r;
		}

		/// <summary>
		/// All pages of the firmware list of a bus (the bus travels in the mode byte).
		/// </summary>
		public object GetFirmwareFiles(int bus)
		{
			object r = Ask(Request(FenmeTixCommand.LISTFIRMWARE, "", "", 0, (byte)bus), FenmeTixCommand.STATUS_FIRMWARELIST);
			if (!(r is byte[])) return r;
			FIRMWAREBUFFER buf = new FIRMWAREBUFFER((byte[])r);
			while (buf.count_remaining > 0)
			{
				r = Ask(Request(FenmeTixCommand.LISTFIRMWARE, "", "", (uint)buf.next_offset, (byte)bus), FenmeTixCommand.STATUS_FIRMWARELIST);
				if (!(r is byte[])) return r;
				buf.extend((byte[])r);
			}
			return buf;
		}

		string[] Files(byte kind, out NETWORKSTATUS error)
		{
			object r = Ask(Request(LISTFILES, "", "", 0, kind), STATUS_TEXT);
			error = r as NETWORKSTATUS;
			if (!(r is byte[])) return null;
			return Text((byte[])r).Split(new char[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
		}

		public string[] getTranslatorFiles()
		{
			NETWORKSTATUS error;
			return Files(0, out error);
		}

		public object getIRDBFiles()
		{
			NETWORKSTATUS error;
			string[] names = Files(1, out error);
			return error ?? (object)names;
		}

		/// <summary>
		/// "name;length;date;" for each page stored on the device.
		/// </summary>
		public object getHTMLFilenames()
		{
			object r = Ask(Request(LISTFILES, "", "", 0, 2), STATUS_TEXT);
			return r is byte[] ? Text((byte[])r) : r;
		}

		// ---- analog inputs

		public object getAnalogInput(byte bus, int n, byte mode)
		{
			return getAnalogInput(bus, n, mode, null);
		}

		/// <summary>
		/// READ_ANALOG_EX: the bus in adr, the mode in parameter, the number of inputs in the
		/// timeout field, and the 8-byte ids of the OneWire sensors as data.
		/// </summary>
		public object getAnalogInput(byte bus, int n, byte mode, byte[][] ids)
		{
			RS232Command c = new RS232Command(FenmeTixCommand.READ_ANALOG_EX);
			c.adr = bus;
			c.parameter = mode;
			c.timeout = (ushort)n;
			c.data = new byte[ids == null ? 0 : Math.Min(n, ids.Length) * 8];
			for (int i = 0; i < c.data.Length / 8; i++) Array.Copy(ids[i], 0, c.data, i * 8, 8);
			object r = Ask(c, FenmeTixCommand.STATUS_ANALOGINPUT_EX);
			return r is byte[] ? new ANALOGSTATUS((byte[])r) : r;
		}

		/// <summary>
		/// Mode 16 asks for the ids of the OneWire sensors.
		/// </summary>
		public object getAnalogSensorIDs(byte bus)
		{
			return getAnalogInput(bus, 16, 16);
		}

		public NETWORKSTATUS SendAnalogLevelCommand(ANALOG_CONFIG_COMMAND cmd)
		{
			return Send(cmd);
		}

		// ---- IR and device modes

		public NETWORKSTATUS SendNetworkCommand(byte cmd, string remote, string command, uint address, byte x)
		{
			NetworkCommand c = Request(cmd, remote, command, address, 0);
			c.transmit_freq = x;
			return Send(c);
		}

		public NETWORKSTATUS IRSend(string remote, string command)
		{
			return SendNetworkCommand(FenmeTixCommand.SEND, remote, command, 0, 0);
		}

		/// <summary>
		/// Learns a command of a remote (LRNCOM) from the next IR code the device receives: a
		/// NETWORKLEARNSTAT, or a NETWORKSTATUS.
		/// </summary>
		public object LearnCommand(string remote, string command)
		{
			object r = Ask(Request(FenmeTixCommand.LRNCOM, remote, command, 0, 0), FenmeTixCommand.STATUS_LEARN);
			return r is byte[] ? new NETWORKLEARNSTAT((byte[])r) : r;
		}

		public NETWORKSTATUS SendCCFLearnCommand(CCFLEARNCommand cmd)
		{
			return Send(cmd);
		}

		/// <summary>
		/// Waits for the next received IR code.
		/// </summary>
		public NETWORKRECV ReceiveIRCode()
		{
			STATUSINFO p = Next(FenmeTixCommand.STATUS_RECEIVE, false, ReplyTimeout);
			return p == null ? null : new NETWORKRECV(p.sdata);
		}

		public NETWORKSTATUS SendModeCommand(FenmeTixCommand mode)
		{
			return Send(mode);
		}

		public NETWORKSTATUS SendSysConfig(SYSPARAMCOMMAND cmd)
		{
			return Send(cmd);
		}

		public NETWORKSTATUS SendWIFIMode(WLANCONFIGCOMMAND cmd)
		{
			return Send(cmd);
		}

		/// <summary>
		/// Reads the next reply of that type without sending: a status reply ends the wait and is
		/// given as it is; null when nothing came within ms.
		/// </summary>
		public object ReadStatusType(byte type, int ms)
		{
			STATUSINFO p = Next(type, true, ms);
			if (p == null) return null;
			if (p.stype.type == FenmeTixCommand.STATUS_FIRMWAREFLASH) return new FLASHSTATUS(p.sdata);
			return new NETWORKSTATUS(p.sdata);
		}

		/// <summary>
		/// Starts the update; the progress follows as FLASHSTATUS replies (ReadStatusType).
		/// </summary>
		public NETWORKSTATUS FlashFirmware(string file, string key, int bus)
		{
			return Send(Request(FenmeTixCommand.FLASHFIRMWARE, file, key, 0, (byte)bus));
		}

		/// <summary>
		/// The IR code the server holds for a command (GET_IRCODE): a NETWORKLEARN, or a
		/// NETWORKSTATUS.
		/// </summary>
		public object GetIRCode(string remote, string command)
		{
			object r = Ask(Request(FenmeTixCommand.GET_IRCODE, remote, command, 0, 0), FenmeTixCommand.STATUS_LEARNDIRECT);
			return r is byte[] ? new NETWORKLEARN((byte[])r) : r;
		}

		// ---- translator

		/// <summary>
		/// A page of the translation file from offset; later pages name no file.
		/// </summary>
		public object readTranslations(string name, uint offset)
		{
			object r = Ask(Request(FenmeTixCommand.TRANSFILE, name, "", offset, 0), FenmeTixCommand.STATUS_TRANSLATIONFILE);
			return r is byte[] ? new TRANSLATEBUFFER((byte[])r) : r;
		}

		public NETWORKSTATUS SendTranslation(TRANSLATECOMMAND cmd)
		{
			return Send(cmd, FenmeTixCommand.STATUS_TRANSLATE);
		}

		public NETWORKSTATUS SaveTranslation(string name, uint mode)
		{
			return Send(Request(FenmeTixCommand.SAVETRANS, name, "", 0, (byte)mode), FenmeTixCommand.STATUS_TRANSLATE);
		}

		/// <summary>
		/// Only sends: the caller polls getSocket(), then reads ReadFlashStatus and
		/// ReadTranslationStatus.
		/// </summary>
		public void FlashTranslation(ushort dev)
		{
			socket.Send(Request(FenmeTixCommand.FLASHTRANS, "", "", dev, 0).toByte());
		}

		public object ReadFlashStatus()
		{
			STATUSINFO p = Next(FenmeTixCommand.STATUS_IRDBFLASH, true, ReplyTimeout);
			if (p == null) return null;
			if (p.stype.type == FenmeTixCommand.STATUS_MESSAGE) return Status(p.sdata);
			return new IRDBSTATUS(p.sdata);
		}

		public object ReadTranslationStatus()
		{
			STATUSINFO p = Next(FenmeTixCommand.STATUS_RECEIVE, true, ReplyTimeout);
			if (p == null) return null;
			if (p.stype.type == FenmeTixCommand.STATUS_MESSAGE) return Status(p.sdata);
			return new NETWORKRECV(p.sdata);
		}

		// ---- IR database and HTML pages

		public object readIRDBHeader(string name)
		{
			object r = Ask(Request(FenmeTixCommand.IRDBFILE, name, "", 0, IRDBModes.IRDB_HEADER), FenmeTixCommand.STATUS_IRDBFILE);
			return r is byte[] ? new IRDBHEADERBUFFER((byte[])r) : r;
		}

		/// <summary>
		/// A page of the records of the file whose header was read last, from index 1 on.
		/// </summary>
		public object readIRDBCommands(uint index)
		{
			object r = Ask(Request(FenmeTixCommand.IRDBFILE, "", "", index, IRDBModes.IRDB_ACTION), FenmeTixCommand.STATUS_IRDBFILE);
			return r is byte[] ? new IRDBBUFFER((byte[])r) : r;
		}

		public NETWORKSTATUS SendIRDBHeader(IRDBHEADER header)
		{
			return Send(header, FenmeTixCommand.STATUS_IRDB);
		}

		public NETWORKSTATUS SendIRDBCommand(IRDBCOMMAND cmd)
		{
			return Send(cmd, FenmeTixCommand.STATUS_IRDB);
		}

		/// <summary>
		/// mode is a FileModes value; status 35 means the file exists.
		/// </summary>
		public NETWORKSTATUS SaveIRDB(string name, uint mode = FileModes.FILE_MODE_SAVE)
		{
			return Send(Request(FenmeTixCommand.SAVEIRDB, name, "", 0, (byte)mode), FenmeTixCommand.STATUS_IRDB);
		}

		/// <summary>
		/// Only sends, as FlashTranslation does.
		/// </summary>
		public void FlashIRDB(ushort dev)
		{
			socket.Send(Request(FenmeTixCommand.FLASHIRDB, "", "", dev, 0).toByte());
		}

		public NETWORKSTATUS ClearFlash(ushort dev)
		{
			return Send(Request(FenmeTixCommand.CLEARFLASH, "", "", dev, 0));
		}

		/// <summary>
		/// The number of bytes flashed, or a NETWORKSTATUS.
		/// </summary>
		public object flashHTMLPages(string names)
		{
			CCFCommand c = new CCFCommand(FLASHHTML);
			c.ccf_data = names;
			object r = Ask(c, STATUS_TEXT);
			return r is byte[] ? (object)int.Parse(Text((byte[])r)) : r;
		}

		// ---- LCD

		public byte[] InitLCDBuffer()
		{
			byte[] buf = new byte[160];
			for (int i = 0; i < buf.Length; i++) buf[i] = (byte)' ';
			return buf;
		}

		/// <summary>
		/// Writes text at row and column, cut at the end of the row.
		/// </summary>
		public void SetLCDBuffer(byte[] buf, int row, int col, string text)
		{
			SetLCDBuffer(buf, row, col, text, Math.Min(text.Length, 40 - col));
		}

		/// <summary>
		/// Writes len characters: text cut to len or filled with blanks.
		/// </summary>
		public void SetLCDBuffer(byte[] buf, int row, int col, string text, int len)
		{
			byte[] b = Encoding.ASCII.GetBytes((text ?? "").PadRight(len).Substring(0, len));
			for (int i = 0; i < b.Length && row * 40 + col + i < buf.Length; i++) buf[row * 40 + col + i] = b[i];
		}

		public NETWORKSTATUS setDisplayText(byte[] buf)
		{
			LcdCommand c = new LcdCommand(FenmeTixCommand.LCD);
			c.lcdcommand = LcdCommand.TEXT;
			c.wid = 40;
			c.hgt = 4;
			c.framebuffer = buf;
			return Send(c);
		}

		/// <summary>
		/// LCDINIT: the text the display shows at start, its lines separated by LF.
		/// </summary>
		public NETWORKSTATUS SetStartupText(string text)
		{
			LcdCommand c = new LcdCommand(FenmeTixCommand.LCDINIT);
			byte[] t = Encoding.ASCII.GetBytes(text);
			Array.Copy(t, c.framebuffer, Math.Min(t.Length, c.framebuffer.Length));
			return Send(c);
		}

		public NETWORKLCDSTAT GetLCDInfo()
		{
			byte[] r = Ask(Request(FenmeTixCommand.LCDSTATUS, "", "", 0, 0), STATUS_LCDINFO) as byte[];
			return r == null || r.Length < 11 ? null : new NETWORKLCDSTAT(r);
		}

		/// <summary>
		/// Loads the 5x8 glyphs 1 play, 2 pause, 3 stop, 4 next, 5 prev and 6 rewind (8 rows each,
		/// from character 0 on) into the display's character memory.
		/// </summary>
		public NETWORKSTATUS SetMCESpecialChars()
		{
			byte[] glyphs = {
				0, 0, 0, 0, 0, 0, 0, 0,
				0x08, 0x0C, 0x0E, 0x0F, 0x0E, 0x0C, 0x08, 0,
				0x1B, 0x1B, 0x1B, 0x1B, 0x1B, 0x1B, 0x1B, 0,
				0, 0x1F, 0x1F, 0x1F, 0x1F, 0x1F, 0, 0,
				0x11, 0x19, 0x1D, 0x1F, 0x1D, 0x19, 0x11, 0,
				0x11, 0x13, 0x17, 0x1F, 0x17, 0x13, 0x11, 0,
				0x02, 0x06, 0x0E, 0x1E, 0x0E, 0x06, 0x02, 0 };
			LcdCommand c = new LcdCommand(FenmeTixCommand.LCD);
			c.lcdcommand = LcdCommand.DATA;
			glyphs.CopyTo(c.framebuffer, 0);
			return Send(c);
		}

		public NETWORKSTATUS StartClock()
		{
			return Send(Request(FenmeTixCommand.STARTCLOCK, "", "", 0, 0));
		}

		public NETWORKSTATUS ResetDevice()
		{
			return Send(Request(FenmeTixCommand.RESET, "", "", 0, 0));
		}
	}
}
