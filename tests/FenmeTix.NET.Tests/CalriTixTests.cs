/*
 * Each test gets a fresh FenmeTixServer in this process and a CalriTix client connected to it,
 * because xUnit builds a new instance per test and calls Dispose after it. The tests cover paged
 * remote and command lists, a status reply for an unknown remote, sends recorded in the server
 * log, device mode round trips, saving and reading back translations and IRDB files, and received
 * IR codes raised as events. A null result from a client call means success; a status object means
 * refusal.
 */
using System;
using System.Threading;
using FenmeTix.Stubs;
using Xunit;

namespace FenmeTix.NET.Tests
{
	/// <summary>
	/// CalriTix against the server stand-in, started in this process on a free port.
	/// </summary>
	public class CalriTixTests : IDisposable
	{
		readonly FenmeTixServer server = new FenmeTixServer(AppDomain.CurrentDomain.BaseDirectory);
		readonly CalriTix irt;

		public CalriTixTests()
		{
			// The client can only be made after Start, since it connects to the port Start
			// returns.
			irt = new CalriTix("localhost", server.Start(0));
		}

		public void Dispose()
		{
			// The client closes before the server stops, so it is not cut off while still
			// connected.
			irt.Close();
			server.Stop();
		}

		[Fact]
		public void ListsArePagedTogether()
		{
			for (int i = 0; i < 12; i++) server.AddCommand("remote" + i, null, null);
			for (int i = 0; i < 45; i++) server.AddCommand("big", "key" + i, "");

			REMOTEBUFFER remotes = Assert.IsType<REMOTEBUFFER>(irt.GetRemotelist());
			// 16 is the 3 remotes the server already holds ("tv" first), plus the 12 added, plus
			// "big", which comes last at index 15.
			Assert.Equal(16, remotes.count);
			Assert.Equal("tv", remotes.remotes[0].name);
			Assert.Equal("big", remotes.remotes[15].name);

			COMMANDBUFFER commands = Assert.IsType<COMMANDBUFFER>(irt.GetCommandlist("big"));
			// All 45 commands arrive in one COMMANDBUFFER, so any paging is joined by the client.
			Assert.Equal(45, commands.count);
			Assert.Equal("key44", commands.commands[44]);
		}

		[Fact]
		public void UnknownRemoteGivesAStatus()
		{
			NETWORKSTATUS status = Assert.IsType<NETWORKSTATUS>(irt.GetCommandlist("radio"));
			Assert.Contains("radio", status.message);
			// The result is not null here because the send fails, unlike the successful send
			// below, which returns null.
			Assert.NotNull(irt.IRSend("radio", "power"));
		}

		[Fact]
		public void SendReachesTheServer()
		{
			Assert.Null(irt.SendNetworkCommand(FenmeTixCommand.SEND, "tv", "vol+", 0x40010001, 0));
			Assert.Contains("SEND remote=tv command=vol+ address=0x40010001", server.Log);
		}

		[Fact]
		public void DeviceModeIsSetAndReadBack()
		{
			MODEINFO before = Assert.IsType<MODEINFO>(irt.GetDeviceModeEx3());
			Assert.Equal(1, before.count);
			Assert.Equal("D6.05.10", before.stat[0, 0].version);
			Assert.NotEqual(0u, before.stat[0, 0].features & Capabilities.FN_IRDB);

			byte[] ext = { 1, 2, 0, 0, 0, 0, 0, 0 };
			// The mode bytes 0x05, 0x21 and 0x02 are read back as device_mode, extended_mode and
			// extended_mode2, and ext[1] as extended_mode_ex[1].
			MODECOMMANDEX3 set = new MODECOMMANDEX3((byte)'W', 0xFF, 0x05, 0x21, 0, 0x02, ext, "tv", "power", "", "", "", new byte[8], new byte[16], new byte[14]);
			Assert.Null(irt.SendModeCommand(set));

			MODELINEEX after = ((MODEINFO)irt.GetDeviceModeEx3Short()).stat[0, 0];
			Assert.Equal(0x05, after.device_mode);
			Assert.Equal(0x21, after.extended_mode);
			Assert.Equal(0x02, after.extended_mode2);
			Assert.Equal(2, after.extended_mode_ex[1]);
			Assert.Equal("tv", after.remote);

			// Bytes 74 to 81 hold the 8-character version text. Filled with spaces, the version
			// reads back as "", so blanks are trimmed.
			for (int i = 74; i < 82; i++) server.Device[i] = (byte)' ';
			Assert.Equal("", ((MODEINFO)irt.GetDeviceModeEx3()).stat[0, 0].version);
		}

		[Fact]
		public void TranslationIsSavedAndReadBack()
		{
			for (uint i = 0; i < 35; i++)
			{
				TRANSLATECOMMAND t = new TRANSLATECOMMAND(FenmeTixCommand.STORETRANS);
				t.number = i;
				t.type = 2;
				t.remote = "tv";
				t.command = "key" + i;
				Assert.Null(irt.SendTranslation(t));
			}
			Assert.Null(irt.SaveTranslation("living", FileModes.FILE_MODE_SAVE));
			// Saving again under the same name in FILE_MODE_SAVE is refused with a status.
			// FILE_MODE_OVERWRITE is used for this in the IRDB test.
			Assert.Equal(35, irt.SaveTranslation("living", FileModes.FILE_MODE_SAVE).netstatus);
			Assert.Equal(new[] { "living" }, irt.getTranslatorFiles());

			TRANSLATEBUFFER first = Assert.IsType<TRANSLATEBUFFER>(irt.readTranslations("living", 0));
			Assert.Equal(30, first.count_buffer);
			Assert.Equal(5, first.count_remaining);
			// An empty name with offset 30 continues the file already opened. For 35 entries this
			// gives the last 5, ending at key34.
			TRANSLATEBUFFER next = Assert.IsType<TRANSLATEBUFFER>(irt.readTranslations("", 30));
			Assert.Equal(5, next.count_buffer);
			Assert.Equal("key34", next.trans[4].command);
		}

		[Fact]
		public void IRDBIsSavedReadBackAndFlashed()
		{
			IRDBHEADER header = new IRDBHEADER(FenmeTixCommand.STOREIRDB, IRDBModes.IRDB_HEADER);
			header.default_action = "default";
			header.err_status = "err";
			header.ok_status = "ok";
			Assert.Null(irt.SendIRDBHeader(header));
			IRDBCOMMAND action = new IRDBCOMMAND(FenmeTixCommand.STOREIRDB);
			action.type = IRDBModes.IRDB_ACTION;
			action.remote = "tv";
			action.command = "power";
			action.action = "amp,power";
			Assert.Null(irt.SendIRDBCommand(action));
			Assert.Null(irt.SaveIRDB("house"));
			Assert.Equal(35, irt.SaveIRDB("house").netstatus);
			Assert.Null(irt.SaveIRDB("house", FileModes.FILE_MODE_OVERWRITE));

			IRDBHEADERBUFFER h = Assert.IsType<IRDBHEADERBUFFER>(irt.readIRDBHeader("house"));
			Assert.Equal(IRDBModes.IRDB_HEADER, h.header.type);
			// This read follows readIRDBHeader and continues the file that call opened.
			IRDBBUFFER records = Assert.IsType<IRDBBUFFER>(irt.readIRDBCommands(1));
			Assert.Equal(1, records.count_buffer);
			Assert.Equal(0, records.count_remaining);
			Assert.Equal("amp,power", records.irdb[0].action);

			irt.FlashIRDB(0);
			// FlashIRDB does not wait for a reply, so Poll waits up to 5 s (5,000,000 µs) for data
			// before the status is read.
			Assert.True(irt.getSocket().Poll(5000000, System.Net.Sockets.SelectMode.SelectRead));
			IRDBSTATUS status = Assert.IsType<IRDBSTATUS>(irt.ReadFlashStatus());
			Assert.StartsWith("2", status.actions);
			Assert.Equal("F2", irt.ReceiveIRCode().data);
		}

		[Fact]
		public void ReceivedCodeRaisesIRReceive()
		{
			NETWORKRECV got = null;
			ManualResetEvent done = new ManualResetEvent(false);
			Assert.IsType<REMOTEBUFFER>(irt.GetRemotelist());   // the server knows the client now
			irt.StartAsnycReceiver();
			irt.IRReceive += (sender, e, recv) => { got = recv; done.Set(); };
			server.Push("tv", "mute");
			// This waits up to 5 s, so a missed event fails the test instead of hanging it.
			Assert.True(done.WaitOne(5000));
			Assert.Equal("tv", got.remote);
			Assert.Equal("mute", got.command);
			// Replies still reach the calls that wait for them.
			Assert.IsType<REMOTEBUFFER>(irt.GetRemotelist());
		}
	}
}
