/*
 * Tests _IQTObjectEvents_EventProvider against a QTObject: handlers added through
 * _IQTObjectEvents_Event become sinks advised on its connection point, and FireQTEvent and
 * FireError call them. xUnit builds a new instance for each test, so each test starts with a fresh
 * object and zero Subscriptions.
 */
using System.Collections.Generic;
using QTObjectConnectionPoint;
using QTOLibrary;
using Xunit;

namespace Program.Tests
{
    /// <summary>
    /// The event provider as the runtime joins it to a QuickTime object: subscriptions are made
    /// through _IQTObjectEvents_Event, the object's part is played by the QTObject stand-in.
    /// The last handler is never removed here: that releases the connection point, which only
    /// a real COM object allows.
    /// </summary>
    public class QTObjectEventsTests
    {
        /// <summary>
        /// A QTEventObject whose members return null; the tests only need a distinct instance to
        /// compare by reference.
        /// </summary>
        private sealed class EventObject : QTEventObject
        {
            public object GetParam(QTEventObjectParametersEnum ParameterID) { return null; }
            public CFObject GetParams() { return null; }
        }

        private readonly QTObject quickTime = new QTObject();
        private readonly _IQTObjectEvents_EventProvider provider;
        private readonly _IQTObjectEvents_Event events;

        public QTObjectEventsTests()
        {
            this.provider = new _IQTObjectEvents_EventProvider(this.quickTime);
            this.events = this.provider;
        }

        [Fact]
        public void QTEventHandlerReceivesWhatTheObjectFiresAndItsCancelGoesBack()
        {
            var eventObject = new EventObject();
            var received = new List<object>();
            this.events.QTEvent += (int eventClass, int eventID, int flags, QTEventObject context, ref bool cancel) =>
            {
                received.AddRange(new object[] { eventClass, eventID, flags, context });
                cancel = true;
            };

            // The stand-in hands out its connection point only for the IID of _IQTObjectEvents.
            Assert.Equal(1, this.quickTime.Subscriptions);
            // FireQTEvent starts cancel at false and passes that same variable by reference to
            // each sink, so the true set by the handler comes back as its result.
            bool cancelled = this.quickTime.FireQTEvent((int)QTEventClassesEnum.qtEventClassStateChange, (int)QTEventIDsEnum.qtEventMovieDidEnd, 7, eventObject);

            Assert.Equal(new object[] { (int)QTEventClassesEnum.qtEventClassStateChange, (int)QTEventIDsEnum.qtEventMovieDidEnd, 7, eventObject }, received);
            Assert.True(cancelled);
        }

        [Fact]
        public void EachHandlerGetsOnlyItsOwnKindOfEvent()
        {
            var errors = new List<int>();
            int qtEvents = 0;
            this.events.Error += errors.Add;
            this.events.QTEvent += (int c, int i, int f, QTEventObject o, ref bool cancel) => qtEvents++;

            // FireError must reach only the Error handler, leaving the QTEvent counter at 0.
            this.quickTime.FireError(-2048);
            Assert.Equal(new[] { -2048 }, errors);
            Assert.Equal(0, qtEvents);

            // No handler sets cancel, so FireQTEvent returns its starting false; a null event
            // object is accepted.
            Assert.False(this.quickTime.FireQTEvent(1, 2, 3, null));
            Assert.Equal(new[] { -2048 }, errors);
            Assert.Equal(1, qtEvents);
        }

        [Fact]
        public void RemovingAHandlerEndsOnlyOneOfItsSubscriptions()
        {
            int first = 0, second = 0, keeper = 0;
            _IQTObjectEvents_ErrorEventHandler firstHandler = code => first++;
            _IQTObjectEvents_ErrorEventHandler secondHandler = code => second++;
            this.events.Error += firstHandler;
            // Adding the same delegate twice gives two subscriptions.
            this.events.Error += firstHandler;
            this.events.Error += secondHandler;
            this.events.Error += code => keeper++;

            // One removal ends only one of firstHandler's two subscriptions, so it still runs once
            // on the next FireError.
            this.events.Error -= firstHandler;
            this.events.Error -= secondHandler;
            // A new lambda matches no handler that was added, so removing it ends nothing.
            this.events.Error -= code => { };
            this.quickTime.FireError(1);
            // Trace: first gets 1 from its remaining subscription, second stays at 0, and keeper
            // gets 1.
            Assert.Equal(new[] { 1, 0, 1 }, new[] { first, second, keeper });

            // This ends firstHandler's last subscription, leaving only keeper's, so Subscriptions
            // is 1.
            this.events.Error -= firstHandler;
            this.quickTime.FireError(1);
            Assert.Equal(new[] { 1, 0, 2 }, new[] { first, second, keeper });
            Assert.Equal(1, this.quickTime.Subscriptions);
        }

        [Fact]
        public void DisposeEndsEverySubscriptionLeftOnTheObject()
        {
            int errors = 0;
            this.events.Error += code => errors++;
            this.events.QTEvent += (int c, int i, int f, QTEventObject o, ref bool cancel) => cancel = true;

            // Dispose is expected to unadvise every sink still left, both the Error one and the
            // QTEvent one.
            this.provider.Dispose();

            Assert.Equal(0, this.quickTime.Subscriptions);
            this.quickTime.FireError(1);
            // With no sinks left, the result stays false even though the removed handler would
            // have set cancel.
            Assert.False(this.quickTime.FireQTEvent(1, 2, 3, null));
            Assert.Equal(0, errors);
        }
    }
}
