/*
 * Checks the VLC plug-in wrappers with no ActiveX control behind them. Notifications fed through
 * AxVLCPluginEventMulticaster must come out as the wrapper's own events, with the wrapper as
 * sender. Members that need the control must throw AxHost.InvalidActiveXStateException, while
 * AxVLCPlugin2 must still keep its BackColor.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using AxAXVLC;
using Xunit;

namespace Program.Tests
{
    /// <summary>
    /// Mono's AxHost creates no ActiveX control, so the wrappers here stay without one: the
    /// plug-in's notifications are delivered through the multicaster, as its connection point would.
    /// </summary>
    public class AxVLCPluginTests
    {
        [Fact]
        public void NotificationsRaiseTheirOwnEventWithTheWrapperAsSender()
        {
            using (var plugin = new AxVLCPlugin())
            {
                var raised = new List<string>();
                // Each handler records its event name and whether the sender is the wrapper
                // itself, so one list checks both the order and the sender.
                plugin.playEvent += (sender, e) => raised.Add("play " + (sender == plugin));
                plugin.pauseEvent += (sender, e) => raised.Add("pause " + (sender == plugin));
                plugin.stopEvent += (sender, e) => raised.Add("stop " + (sender == plugin));
                var notifications = new AxVLCPluginEventMulticaster(plugin);

                notifications.pause();
                notifications.play();
                notifications.stop();

                // The order follows the calls (pause, play, stop), not the order the handlers were
                // added, so each notification raises only its own event.
                Assert.Equal(new[] { "pause True", "play True", "stop True" }, raised);
            }
        }

        [Fact]
        public void AxVLCPluginMembersThrowWithoutAControl()
        {
            using (var plugin = new AxVLCPlugin())
            {
                // The getter is read into a local because a property read on its own is not a
                // statement.
                AssertInvalidState(() => { var volume = plugin.Volume; });
                AssertInvalidState(() => plugin.MRL = "file:///tmp/a.mp4");
                AssertInvalidState(() => plugin.play());
            }
        }

        [Fact]
        public void AxVLCPlugin2MembersThrowWithoutAControlButBackColorIsKept()
        {
            using (var plugin = new AxVLCPlugin2())
            {
                AssertInvalidState(() => { var toolbar = plugin.Toolbar; });
                AssertInvalidState(() => plugin.Volume = 50);

                // BackColor is expected to be held by the wrapper itself, unlike the members
                // checked above.
                plugin.BackColor = Color.DarkRed;
                Assert.Equal(Color.DarkRed, plugin.BackColor);
            }
        }

        private static void AssertInvalidState(Action member)
        {
            Assert.Throws<AxHost.InvalidActiveXStateException>(member);
        }
    }
}
