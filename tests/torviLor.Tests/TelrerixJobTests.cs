/*
 * Runs each telrerix command against a fresh SQLite-local home and checks the exact printed text.
 * It also checks rows through Scalar and card bytes through CardBlock or the image file. xUnit
 * makes a new instance, and so a new Telrerix, for every test; some tests first change state with
 * Exec or by clearing Reader. TelrerixMariaDbTests repeats the main path in a single test on
 * MySQL-local.
 */
using System;
using System.IO;
using System.Linq;
using Xunit;

namespace torviLor.Tests
{
    /// <summary>The telrerix jobs on SQLite-local, each run as the README starts the tool.</summary>
    public sealed class TelrerixJobTests : IDisposable
    {
        readonly Telrerix t = new Telrerix("SQLite-local");

        public void Dispose() => t.Dispose();

        [Theory]
        [InlineData("")]
        [InlineData("help")]
        [InlineData("createroomcard")]
        [InlineData("checkoutroom")]
        public void Usage(string command)
        {
            // An empty command means starting the tool with no arguments at all.
            string output = command == "" ? t.Run() : t.Run(command);

            Assert.StartsWith("Usage : telrerix.exe <version | showconfig | createroomcard | read | checkoutroom | erase | help> parameters", output);
            // The usage text puts a bare newline and a tab before each command, with nothing after
            // help.
            Assert.EndsWith("\terase\n\thelp", output);
        }

        [Fact]
        public void UnknownCommand()
        {
            // Exact match: the error carries no trailing newline.
            Assert.Equal("ERROR : Not support command", t.Run("bogus"));
        }

        [Fact]
        public void Version()
        {
            Assert.Equal("program version 1.0, support dataversion 4", t.Run("version"));
        }

        [Fact]
        public void VersionNeedsConfigDatabaseAndDataVersion4()
        {
            // Each step removes one more prerequisite, so each message names the next check that
            // fails: data version 3, then a missing database file, then a missing config.
            t.Exec("update scf_main set DataVersion=3 where ID=1;");
            Assert.Equal("ERROR : Dataversion not compatiable, please upgrade program", t.Run("version"));

            File.Delete(Path.Combine(t.Dir, "roommgr.db"));
            Assert.Equal("ERROR : Can't connect database.", t.Run("version"));

            File.Delete(Path.Combine(t.Dir, "DatabaseConfig.txt"));
            Assert.Equal("ERROR : Cannot connect to database, please check config", t.Run("version"));
        }

        [Fact]
        public void ShowConfigListsRoomsButNotTrunks()
        {
            // Only the two seeded rooms are listed, each line ending in a bare newline.
            Assert.Equal("RoomID,Room Name,Building,Floor\n1,Room 201,1,2\n2,Room 202,1,2\n", t.Run("showconfig"));
        }

        [Fact]
        public void CreateRoomCard()
        {
            Assert.Equal("OK", t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key)));

            Assert.Equal("inused", t.Scalar("select RoomStatus from room where ID=1;"));
            Assert.Equal(1, t.Scalar("select count(*) from renveto_card where RoomID=1 and CardType='Room' and CardStatus=1;"));
            Assert.Equal("frontdesk", t.Scalar("select HolderCard from renveto_logCard where Operate='create';"));
            // With the seeded settings the card goes to sector 1, and the log keeps block 0 of
            // that sector as hex.
            Assert.Equal(t.CardBlock(1), t.Scalar("select CardHexData from renveto_logCard where Operate='create';"));
        }

        [Fact]
        public void CreateRoomCardRefusals()
        {
            // The reader is still present here, so these three refusals are not caused by the
            // card.
            Assert.Equal("ERROR : Agent key incorrect",
                t.Run("createroomcard", Telrerix.CreateArg(renveto_InfCardFn.gen_AgentKey("OTHERHOTEL", "frontdesk"))));
            Assert.Equal("ERROR : Datetime incorrect format, should be like 2016-06-30 10:30:00",
                t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key, checkin: "2016-06-30 10:30")));
            Assert.Equal("ERROR : Not room in database", t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key, room: "99")));
            t.Reader = false;
            Assert.Equal("ERROR : Cannot Write Card", t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key)));
            // A failed card write leaves the room idle.
            Assert.Equal("idle", t.Scalar("select RoomStatus from room where ID=1;"));
            t.Exec("update renveto_config set SiteName='' where ID=1;");
            // Reader is still false, yet the missing site name is reported, so it is checked
            // before the card; unlike the other refusals here, this message ends in a newline.
            Assert.Equal("ERROR : Hotel Door Lock not config\n", t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key)));

            Assert.Equal(0, t.Scalar("select count(*) from renveto_card;"));
        }

        [Fact]
        public void ReadShowsTheCreatedCard()
        {
            t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key));

            Assert.Equal(Telrerix.Details, t.Run("read"));
        }

        [Fact]
        public void ReadRefusals()
        {
            // The all-zero image from the fixture counts as an empty card.
            Assert.Equal("ERROR : Empty card", t.Run("read"));
            t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key));
            t.Run("checkoutroom", "1");
            // After checkout the card is refused, and the message carries the hex of sector 1
            // block 0 as it is on the image.
            Assert.Equal("ERROR : Card data was cleared or lost session : " + t.CardBlock(1), t.Run("read"));
            t.Reader = false;
            // Without EMTMF_CARD the stub's OpenDev fails, which read reports as no reader.
            Assert.Equal("ERROR : Mifare Reader not found", t.Run("read"));
        }

        [Fact]
        public void CardSectorFollowsStartWritePage()
        {
            // StartWritePage 5 moves the card write to sector 5; sector 1 stays 16 zero bytes (32
            // hex zeros), and read and erase follow the data to sector 5.
            t.Exec("update renveto_config set StartWritePage=5 where ID=1;");
            t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key));
            Assert.Equal(new string('0', 32), t.CardBlock(1));
            Assert.Equal(t.CardBlock(5), t.Scalar("select CardHexData from renveto_logCard;"));
            Assert.Equal(Telrerix.Details, t.Run("read"));

            Assert.Equal("OK", t.Run("erase"));
            Assert.Equal("ERROR : Empty card", t.Run("read"));
        }

        [Fact]
        public void CheckoutRoomClearsItsCards()
        {
            t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key));
            // 5000000000 is beyond the 32-bit range (2147483647), so the chkin_log check below
            // shows the group number is carried as a 64-bit value.
            t.Exec("update room set RoomGroup=5000000000 where ID=1;");

            Assert.Equal("OK : 1 cards is cleared", t.Run("checkoutroom", "1"));

            Assert.Equal(0, t.Scalar("select count(*) from renveto_card where CardStatus=1;"));
            // The clear entry logs block 0 of sector 1 as it stands on the image after checkout.
            Assert.Equal(t.CardBlock(1), t.Scalar("select CardHexData from renveto_logCard where Operate='clear';"));
            Assert.Equal("201", t.Scalar("select RoomNO from chkin_log where ID=1 and FloorNO=2 and BuildingNO=1;"));
            Assert.Equal(5000000000L, t.Scalar("select RoomGroupNO from chkin_log where ID=1;"));
            Assert.Equal("idle", t.Scalar("select RoomStatus from room where ID=1 and CheckInTime is null;"));
        }

        [Fact]
        public void CheckoutRoomWithoutCards()
        {
            Assert.Equal("OK : no card to clear", t.Run("checkoutroom", "2"));
            // With no card to clear, no chkin_log row is written.
            Assert.Equal(0, t.Scalar("select count(*) from chkin_log;"));
        }

        [Fact]
        public void EraseBlanksTheCard()
        {
            t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key));

            Assert.Equal("OK", t.Run("erase"));

            // Every one of the 1024 bytes, KeyA included, must be zero, as in a new fixture.
            Assert.All(File.ReadAllBytes(t.Card), b => Assert.Equal(0, b));
        }
    }

    /// <summary>The same jobs on MySQL-local against MariaDB on 127.0.0.1:3306 (database roommgr, user rm).</summary>
    public sealed class TelrerixMariaDbTests
    {
        /// <summary>
        /// Skipped rather than failed when MariaDB does not answer within a second.
        /// </summary>
        [MariaDbFact]
        public void JobsOnMariaDb()
        {
            // One fixture for the whole test, disposed even when an assert fails; the roommgr
            // database and user rm must already exist.
            using (var t = new Telrerix("MySQL-local"))
            {
                Assert.Equal("program version 1.0, support dataversion 4", t.Run("version"));
                Assert.Equal("RoomID,Room Name,Building,Floor\n1,Room 201,1,2\n2,Room 202,1,2\n", t.Run("showconfig"));

                Assert.Equal("OK", t.Run("createroomcard", Telrerix.CreateArg(Telrerix.Key)));
                Assert.Equal("inused", t.Scalar("select RoomStatus from room where ID=1;"));
                Assert.Equal(Telrerix.Details, t.Run("read"));

                Assert.Equal("OK : 1 cards is cleared", t.Run("checkoutroom", "1"));
                Assert.Equal("201", t.Scalar("select RoomNO from chkin_log where ID=1;"));
                Assert.Equal("idle", t.Scalar("select RoomStatus from room where ID=1 and CheckInTime is null;"));
                // The same refusal as on SQLite after checkout.
                Assert.Equal("ERROR : Card data was cleared or lost session : " + t.CardBlock(1), t.Run("read"));

                Assert.Equal("OK", t.Run("erase"));
                Assert.Equal("ERROR : Empty card", t.Run("read"));
            }
        }
    }
}
