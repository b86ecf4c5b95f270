/*
 * Turns a COM connection point into per-event subscribe and unsubscribe methods. Each add method
 * advises one new sink helper and stores the caller's delegate and the cookie from Advise on it.
 * Each remove method finds the first helper holding an equal delegate for that event, unadvises
 * its cookie and drops it. Init creates the connection point and the helper list together on the
 * first add, looking the point up through the container given to the constructor. The last remove
 * or Dispose releases and nulls them together, so a later add starts over. One list serves every
 * event kind, and every add, remove and Dispose body runs under lock(this).
 */
#pragma warning disable 1591

namespace GridEX20
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    internal sealed partial class __GridEX_EventProvider : __GridEX_Event, IDisposable
    {
        /// <summary>
        /// Set only by the constructor and kept for the life of the instance. Init asks it for the
        /// connection point again each time the connection point has been released, so a later add
        /// can reconnect.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One list shared by every event kind, where each entry is a sink helper holding one
        /// cookie and one delegate. It is null before the first add and again after the last
        /// removal or Dispose. It is only non-null while m_ConnectionPoint is also non-null.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected. Every add method tests this field, not the list, to decide
        /// whether Init must run first. Remove and Dispose release it with Marshal.ReleaseComObject
        /// and null it once no helper is left.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for one fixed interface identifier and then starts an
        /// empty helper list. If FindConnectionPoint throws, neither field changes, so the next add
        /// simply tries again. Every caller already holds the lock.
        /// </summary>
        private void Init()
        {
            // The identifier is built from its numeric parts on each call. It selects which
            // connection point of the container the helpers are advised on.
            Guid iid = new Guid(0xDCEC976F, 0x7CE9, 0x437D, 
                0xB3, 0x8B, 0x35, 0xD5, 0xFD, 0x05, 0x2B, 0x7A);
            // The identifier goes by ref because the interop signature declares it that way. The
            // connection point is written straight into the field through the out parameter.
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
            // Created only after a successful lookup, so a failed lookup leaves both fields null
            // and the pair stays consistent.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes one LeftColChange delegate. Every call makes a new helper and a new COM
        /// connection, even for a delegate that is already subscribed. Adding d twice therefore
        /// yields two helpers with two cookies, and undoing it takes two remove calls.
        /// </summary>
        public  void add_LeftColChange(__GridEX_LeftColChangeEventHandler _delegate)
        {
            // Serializes this call with every other add, remove and Dispose on the instance, since
            // all of them change the same connection point and helper list.
            lock(this)
            {
                // Lazy setup runs on the first subscription of any event kind. It runs again for
                // the first subscription after the list was emptied by a remove or after Dispose
                // ran.
                if (null == m_ConnectionPoint)
                    Init();

                // A fresh helper per subscription, so each cookie maps to exactly one stored
                // delegate. Only its LeftColChange field is assigned here.
                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                // Pre-set only because the out argument below overwrites it.
                int cookie = 0;

                // Advise registers the helper as a sink and returns the cookie that Unadvise needs
                // later. If it throws, the helper is never stored. An Init done in this same call
                // stays in place, leaving a connected point with an empty list.
                m_ConnectionPoint.Advise(helper, out cookie);
                // Kept on the helper so the remove methods and Dispose can find the cookie from
                // the list entry alone.
                helper.m_dwCookie = cookie;
                // This is the field that remove_LeftColChange compares with Equals when it looks
                // for the subscription to drop.
                helper.m_LeftColChangeDelegate = _delegate;
                // Appended last, so the list holds only helpers whose Advise succeeded and whose
                // cookie is already recorded.
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unsubscribes the first helper whose LeftColChange delegate equals the argument, scanning
        /// from the front. Example: with helpers [A: LeftColChange d, B: Click e, C: LeftColChange
        /// d], removing d drops A only and C stays advised. The call does nothing if the list is
        /// null or nothing matches.
        /// </summary>
        public  void remove_LeftColChange(__GridEX_LeftColChangeEventHandler _delegate)
        {
            // Taking the same lock as the add methods keeps the count read below valid for the
            // whole scan.
            lock(this)
            {
                // The list is null when nothing is subscribed or after Dispose, and a remove then
                // returns quietly instead of failing.
                if (null != m_aEventSinkHelpers)
                {
                    // count is read before any removal, so it includes the helper that may be
                    // removed. The release test below depends on that.
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    // The list can be empty yet non-null after an Advise failure that followed
                    // Init. Without this test the do-while would read index 0 of an empty list and
                    // throw.
                    if (0 < count)
                    {
                        // The scan covers helpers of every event kind because they share one list.
                        // The null test below passes over any helper whose LeftColChange field is
                        // unset.
                        do
                        {
                            // Only the add methods insert into the list, and each inserts a
                            // __GridEX_SinkHelper, so this cast holds for every entry.
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            // Equals is called on the stored delegate, so a null argument matches
                            // nothing instead of throwing. Delegate equality compares target and
                            // method, so a separately created delegate for the same method on the
                            // same object still matches.
                            if (null != helper.m_LeftColChangeDelegate 
                                && helper.m_LeftColChangeDelegate.Equals(_delegate))
                            {
                                // The helper leaves the list before Unadvise. If Unadvise throws,
                                // the entry is already gone while the connection point is kept.
                                // The index shift caused by RemoveAt is harmless because the loop
                                // exits right after.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // The cookie from the matching add identifies this one connection,
                                // so other helpers on the same connection point stay advised.
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // count was taken before RemoveAt, so 1 < count means at least one
                                // helper of some kind is still in the list. With count 3, two
                                // helpers remain and the connection point is kept. With count 1,
                                // the list is now empty and control falls through to the release.
                                if (1 < count)
                                    break;

                                // Reached only when the last helper of any kind has just been
                                // removed. It drops the runtime's reference to the connection
                                // point.
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                // With the field null again, the next add of any kind runs Init
                                // and fetches a connection point from the stored container.
                                m_ConnectionPoint = null;
                                // Keeps both fields null together, which Dispose relies on when it
                                // reads the list's Count without a null test.
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a RowColChange delegate through its own helper and cookie. The subscription
        /// shares the connection point and list with every other event kind, so it keeps the
        /// connection alive even after all LeftColChange handlers are gone.
        /// </summary>
        public  void add_RowColChange(__GridEX_RowColChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RowColChangeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Drops at most one matching RowColChange helper per call. Example: with list [A:
        /// RowColChange d, B: Click e], count is 2 and A matches at index 0. A is unadvised, and
        /// since 1 &lt; 2 the connection point stays for B.
        /// </summary>
        public  void remove_RowColChange(__GridEX_RowColChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_RowColChangeDelegate 
                                && helper.m_RowColChangeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Advises before storing the helper, so a failed Advise leaves no ColResize entry behind.
        /// Adding the same delegate three times produces three helpers, each needing its own
        /// remove.
        /// </summary>
        public  void add_ColResize(__GridEX_ColResizeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ColResizeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Only the ColResize field of each helper is compared. The same delegate object registered
        /// under another event is not found here, because its helper holds it in a different field.
        /// </summary>
        public  void remove_ColResize(__GridEX_ColResizeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ColResizeDelegate 
                                && helper.m_ColResizeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a RowResize delegate. When this is the first subscription since construction,
        /// Dispose or the last removal, the null connection point makes Init run before Advise.
        /// </summary>
        public  void add_RowResize(__GridEX_RowResizeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RowResizeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Worked case: with list [A: RowResize d], count is 1 and A matches. After Unadvise the
        /// test 1 &lt; 1 fails, so the connection point is released and both fields become null.
        /// </summary>
        public  void remove_RowResize(__GridEX_RowResizeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_RowResizeDelegate 
                                && helper.m_RowResizeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// The CardResize delegate is stored on a new helper after Advise has returned its cookie.
        /// That cookie is what later lets remove_CardResize or Dispose end exactly this connection
        /// and no other.
        /// </summary>
        public  void add_CardResize(__GridEX_CardResizeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CardResizeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A null argument finds nothing, because Equals runs on the stored delegate and returns
        /// false for null. The call then ends with the list and connection point unchanged.
        /// </summary>
        public  void remove_CardResize(__GridEX_CardResizeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_CardResizeDelegate 
                                && helper.m_CardResizeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Holds the shared lock across the null test and Init. Two threads adding at once
        /// therefore cannot both see a null connection point and run Init twice.
        /// </summary>
        public  void add_DropList(__GridEX_DropListEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DropListDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// If no DropList helper equals the argument, the loop walks up to index count - 1 and
        /// exits with the list and the connection point untouched.
        /// </summary>
        public  void remove_DropList(__GridEX_DropListEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_DropListDelegate 
                                && helper.m_DropListDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Passing null stores a helper whose ListSelected field is null. The null test in
        /// remove_ListSelected skips such a helper, so it stays advised until Dispose.
        /// </summary>
        public  void add_ListSelected(__GridEX_ListSelectedEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ListSelectedDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matches in insertion order. When a delegate was added twice, the earlier helper is
        /// removed first and the later one stays advised until a second call.
        /// </summary>
        public  void remove_ListSelected(__GridEX_ListSelectedEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ListSelectedDelegate 
                                && helper.m_ListSelectedDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds an UnboundReadData subscription as one more entry in the shared list. That raises
        /// the count that every remove method checks before releasing the connection point.
        /// </summary>
        public  void add_UnboundReadData(__GridEX_UnboundReadDataEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundReadDataDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Releases the connection point only when count was exactly 1 before removal. A list with
        /// one UnboundReadData helper and one FetchData helper has count 2, so removing either one
        /// keeps the connection.
        /// </summary>
        public  void remove_UnboundReadData(__GridEX_UnboundReadDataEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_UnboundReadDataDelegate 
                                && helper.m_UnboundReadDataDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Init has to finish before Advise, because Advise is called through m_ConnectionPoint,
        /// which stays null until Init assigns it.
        /// </summary>
        public  void add_RowDrag(__GridEX_RowDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RowDragDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The helper's cookie is the only link to its COM connection. Once RemoveAt has taken the
        /// entry out, the Unadvise in this call is what ends that connection.
        /// </summary>
        public  void remove_RowDrag(__GridEX_RowDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_RowDragDelegate 
                                && helper.m_RowDragDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// The cookie is written to the helper before the helper enters the list. Any
        /// InitCustomEdit entry that remove or Dispose can see therefore already carries a valid
        /// cookie.
        /// </summary>
        public  void add_InitCustomEdit(__GridEX_InitCustomEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_InitCustomEditDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The scan stops at the first match, so each call removes at most one InitCustomEdit
        /// helper and makes one Unadvise. Removing a delegate that was added n times takes n calls.
        /// </summary>
        public  void remove_InitCustomEdit(__GridEX_InitCustomEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_InitCustomEditDelegate 
                                && helper.m_InitCustomEditDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// An exception from Init or Advise leaves the list without a new ShowCustomEdit entry, and
        /// the lock is released as the exception leaves the method.
        /// </summary>
        public  void add_ShowCustomEdit(__GridEX_ShowCustomEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ShowCustomEditDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// When the list is empty but not null, the zero count skips the scan. The connection point
        /// is then not released by this method and stays until Dispose or until helpers are added
        /// and removed again.
        /// </summary>
        public  void remove_ShowCustomEdit(__GridEX_ShowCustomEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ShowCustomEditDelegate 
                                && helper.m_ShowCustomEditDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes an EndCustomEdit delegate. The helper is built, advised, given its cookie and
        /// delegate, and only then appended, all inside the lock.
        /// </summary>
        public  void add_EndCustomEdit(__GridEX_EndCustomEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_EndCustomEditDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: Click e, B: EndCustomEdit d], index 0 has a null EndCustomEdit
        /// field and is skipped. Index 1 matches, and count 2 keeps the connection, leaving [A].
        /// </summary>
        public  void remove_EndCustomEdit(__GridEX_EndCustomEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_EndCustomEditDelegate 
                                && helper.m_EndCustomEditDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// No check for an existing equal delegate is made, so a duplicate OLECompleteDrag
        /// subscription becomes a separate connection with its own cookie.
        /// </summary>
        public  void add_OLECompleteDrag(__GridEX_OLECompleteDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLECompleteDragDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// After the final release both fields are null. A later remove of any kind then returns at
        /// the null check, and a later add reconnects through Init.
        /// </summary>
        public  void remove_OLECompleteDrag(__GridEX_OLECompleteDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_OLECompleteDragDelegate 
                                && helper.m_OLECompleteDragDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds an OLEDragDrop helper. If Advise fails on the first add after a release, the
        /// freshly created empty list remains and later removes find count 0.
        /// </summary>
        public  void add_OLEDragDrop(__GridEX_OLEDragDropEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLEDragDropDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Equality is by delegate value, not by helper, so the caller must pass a delegate equal
        /// to the one given to add_OLEDragDrop for this call to find it.
        /// </summary>
        public  void remove_OLEDragDrop(__GridEX_OLEDragDropEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_OLEDragDropDelegate 
                                && helper.m_OLEDragDropDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Each OLEDragOver subscription gets its own connection on the shared point. Ten handlers
        /// mean ten helpers and ten cookies in the one list.
        /// </summary>
        public  void add_OLEDragOver(__GridEX_OLEDragOverEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLEDragOverDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes one OLEDragOver helper. With ten helpers present, count is 10 on entry, so the
        /// connection point is kept and nine helpers remain.
        /// </summary>
        public  void remove_OLEDragOver(__GridEX_OLEDragOverEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_OLEDragOverDelegate 
                                && helper.m_OLEDragOverDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// The new helper is advised before its OLEGiveFeedback delegate is assigned. The delegate
        /// and the cookie are both in place before the helper becomes visible in the list.
        /// </summary>
        public  void add_OLEGiveFeedback(__GridEX_OLEGiveFeedbackEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLEGiveFeedbackDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Helpers for other events sit in the same list and are stepped over. The index keeps
        /// counting through them, so the loop ends after count entries whatever their kind.
        /// </summary>
        public  void remove_OLEGiveFeedback(__GridEX_OLEGiveFeedbackEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_OLEGiveFeedbackDelegate 
                                && helper.m_OLEGiveFeedbackDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes an OLESetData delegate. Init, when needed, fills both shared fields before
        /// the Advise call through m_ConnectionPoint.
        /// </summary>
        public  void add_OLESetData(__GridEX_OLESetDataEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLESetDataDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The null test before Equals lets helpers created for other events, whose OLESetData
        /// field is unset, pass without a call on a null reference.
        /// </summary>
        public  void remove_OLESetData(__GridEX_OLESetDataEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_OLESetDataDelegate 
                                && helper.m_OLESetDataDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// A helper added here counts toward the shared total. Its presence alone stops removals of
        /// any other event kind from releasing the connection point.
        /// </summary>
        public  void add_OLEStartDrag(__GridEX_OLEStartDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLEStartDragDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removing the OLEStartDrag helper when it is the only entry (count 1) unadvises it and
        /// then releases and nulls the connection point and list together.
        /// </summary>
        public  void remove_OLEStartDrag(__GridEX_OLEStartDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_OLEStartDragDelegate 
                                && helper.m_OLEStartDragDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a BeforeDeleteEX subscription. A later Dispose unadvises it along with every other
        /// helper, even if remove_BeforeDeleteEX is never called.
        /// </summary>
        public  void add_BeforeDeleteEX(__GridEX_BeforeDeleteEXEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeDeleteEXDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Only BeforeDeleteEX helpers are matched here. A BeforeDelete helper holding the same
        /// delegate is handled by remove_BeforeDelete, because each method reads only its own
        /// field.
        /// </summary>
        public  void remove_BeforeDeleteEX(__GridEX_BeforeDeleteEXEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeDeleteEXDelegate 
                                && helper.m_BeforeDeleteEXDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a ColButtonClick delegate under the lock. The list append is the last step, so
        /// a failure earlier in the method adds no entry.
        /// </summary>
        public  void add_ColButtonClick(__GridEX_ColButtonClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ColButtonClickDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: ColButtonClick d, B: ColButtonClick d], the call removes A (count
        /// 2, connection kept) and leaves B advised. A second call with count 1 removes B and
        /// releases the connection point.
        /// </summary>
        public  void remove_ColButtonClick(__GridEX_ColButtonClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ColButtonClickDelegate 
                                && helper.m_ColButtonClickDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Each RowFormat subscription is a separate connection, so a handler attached n times
        /// receives n separate advised connections, one per helper.
        /// </summary>
        public  void add_RowFormat(__GridEX_RowFormatEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RowFormatDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Searching from index 0 means the oldest matching RowFormat helper is removed first,
        /// which keeps removal in the same order as the adds.
        /// </summary>
        public  void remove_RowFormat(__GridEX_RowFormatEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_RowFormatDelegate 
                                && helper.m_RowFormatDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a BeforePrinting delegate. If no connection exists yet, Init obtains it from
        /// the container first, so the container must still provide the point at that moment.
        /// </summary>
        public  void add_BeforePrinting(__GridEX_BeforePrintingEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforePrintingDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// If Unadvise throws for the BeforePrinting helper, RemoveAt has already dropped it. The
        /// release below is skipped and the exception leaves the lock.
        /// </summary>
        public  void remove_BeforePrinting(__GridEX_BeforePrintingEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforePrintingDelegate 
                                && helper.m_BeforePrintingDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a BeforePrintPage helper. The cookie is taken from Advise's out parameter and kept
        /// as given.
        /// </summary>
        public  void add_BeforePrintPage(__GridEX_BeforePrintPageEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforePrintPageDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A match that is not the last entry leaves the connection point and the list in use. Only
        /// the list shrinks by one and one cookie is unadvised.
        /// </summary>
        public  void remove_BeforePrintPage(__GridEX_BeforePrintPageEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforePrintPageDelegate 
                                && helper.m_BeforePrintPageDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// The new PrintingProgress helper is appended at the end of the shared list. Its position
        /// affects only which equal delegate a later remove meets first.
        /// </summary>
        public  void add_PrintingProgress(__GridEX_PrintingProgressEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_PrintingProgressDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Nothing is removed when the PrintingProgress argument was never added. The connection
        /// point and every other helper are untouched in that case.
        /// </summary>
        public  void remove_PrintingProgress(__GridEX_PrintingProgressEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_PrintingProgressDelegate 
                                && helper.m_PrintingProgressDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a NotInList delegate. Init runs here only if m_ConnectionPoint is null, so an
        /// existing connection is reused by all later adds.
        /// </summary>
        public  void add_NotInList(__GridEX_NotInListEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_NotInListDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Only one NotInList helper is unadvised per call. With count 4 on entry, three helpers
        /// remain and the release branch is not reached.
        /// </summary>
        public  void remove_NotInList(__GridEX_NotInListEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_NotInListDelegate 
                                && helper.m_NotInListDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a SelectionChange delegate on a new helper, adding one COM connection to the
        /// shared point for as long as the helper is in the list.
        /// </summary>
        public  void add_SelectionChange(__GridEX_SelectionChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SelectionChangeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matching relies on the delegate's Equals. Two different lambdas with the same body are
        /// different methods, so one will not remove the other's helper.
        /// </summary>
        public  void remove_SelectionChange(__GridEX_SelectionChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_SelectionChangeDelegate 
                                && helper.m_SelectionChangeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a BeforeColEdit helper. Calling this after Dispose works because Dispose leaves the
        /// container field set, so Init can reconnect.
        /// </summary>
        public  void add_BeforeColEdit(__GridEX_BeforeColEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeColEditDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The release path runs only for the last helper overall, not the last BeforeColEdit
        /// helper. BeforeColEdit may have no helpers left while others keep the connection open.
        /// </summary>
        public  void remove_BeforeColEdit(__GridEX_BeforeColEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeColEditDelegate 
                                && helper.m_BeforeColEditDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes an AfterColEdit delegate. Under the lock, the lazy-init test and the Advise
        /// use the same connection point without interference from other calls.
        /// </summary>
        public  void add_AfterColEdit(__GridEX_AfterColEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterColEditDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// With list [A: AfterColEdit d], count is 1, so removing A unadvises its cookie, releases
        /// the point and nulls both fields, returning the instance to its initial state.
        /// </summary>
        public  void remove_AfterColEdit(__GridEX_AfterColEditEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_AfterColEditDelegate 
                                && helper.m_AfterColEditDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a BeforeColUpdate subscription. The cookie from this Advise belongs to this helper
        /// alone, and no other helper ever uses it.
        /// </summary>
        public  void add_BeforeColUpdate(__GridEX_BeforeColUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeColUpdateDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A do-while is used because the count test above already guarantees at least one entry,
        /// so index 0 is valid on the first pass.
        /// </summary>
        public  void remove_BeforeColUpdate(__GridEX_BeforeColUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeColUpdateDelegate 
                                && helper.m_BeforeColUpdateDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers an Error delegate as one more entry in the shared list, advised on the same
        /// connection point as every other event kind.
        /// </summary>
        public  void add_Error(__GridEX_ErrorEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ErrorDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: Error d, B: Error d2], removing d2 skips A because d2 does not
        /// equal d, matches B at index 1, and keeps the connection since count was 2.
        /// </summary>
        public  void remove_Error(__GridEX_ErrorEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ErrorDelegate 
                                && helper.m_ErrorDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a BeforeUpdate helper. A failure thrown by Advise propagates to the caller after
        /// the lock is released, with no list entry made.
        /// </summary>
        public  void add_BeforeUpdate(__GridEX_BeforeUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeUpdateDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Only the first equal BeforeUpdate delegate is unsubscribed. Any further equal ones need
        /// further calls, each scanning the list again from index 0.
        /// </summary>
        public  void remove_BeforeUpdate(__GridEX_BeforeUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeUpdateDelegate 
                                && helper.m_BeforeUpdateDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes an AfterColUpdate delegate. The add path never releases anything, so it can
        /// only grow the list or start the connection.
        /// </summary>
        public  void add_AfterColUpdate(__GridEX_AfterColUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterColUpdateDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// count is read once, so the loop bound does not follow the list's size after RemoveAt.
        /// That is harmless because the loop breaks immediately after a removal.
        /// </summary>
        public  void remove_AfterColUpdate(__GridEX_AfterColUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_AfterColUpdateDelegate 
                                && helper.m_AfterColUpdateDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds an AfterUpdate helper. After a full release it triggers a fresh FindConnectionPoint
        /// through Init rather than reusing the released reference.
        /// </summary>
        public  void add_AfterUpdate(__GridEX_AfterUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterUpdateDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// When this removes the last helper, ReleaseComObject runs on the connection point and the
        /// field is nulled, so no released reference stays reachable through this instance.
        /// </summary>
        public  void remove_AfterUpdate(__GridEX_AfterUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_AfterUpdateDelegate 
                                && helper.m_AfterUpdateDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a Change delegate. Each registration costs one Advise call and one list entry
        /// until it is removed or Dispose runs.
        /// </summary>
        public  void add_Change(__GridEX_ChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ChangeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The Change field of helpers made by other add methods is skipped by the null test. Only
        /// helpers created by add_Change can match here.
        /// </summary>
        public  void remove_Change(__GridEX_ChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ChangeDelegate 
                                && helper.m_ChangeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a ColumnHeaderClick subscription. The same handler added again yields a second
        /// helper rather than being merged with the first.
        /// </summary>
        public  void add_ColumnHeaderClick(__GridEX_ColumnHeaderClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ColumnHeaderClickDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: Click e, B: ColumnHeaderClick d, C: KeyUp f], removing d matches
        /// at index 1 with count 3. B is unadvised, and [A, C] stay on the kept connection.
        /// </summary>
        public  void remove_ColumnHeaderClick(__GridEX_ColumnHeaderClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ColumnHeaderClickDelegate 
                                && helper.m_ColumnHeaderClickDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a GroupByBoxHeaderClick delegate through a new helper. The helper's cookie
        /// and delegate are set before it joins the shared list.
        /// </summary>
        public  void add_GroupByBoxHeaderClick(__GridEX_GroupByBoxHeaderClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_GroupByBoxHeaderClickDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A null list makes this a no-op. That is the state before any add, after the last removal
        /// and after Dispose.
        /// </summary>
        public  void remove_GroupByBoxHeaderClick(__GridEX_GroupByBoxHeaderClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_GroupByBoxHeaderClickDelegate 
                                && helper.m_GroupByBoxHeaderClickDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a BeforeColMove helper. When the list already has entries, Init is skipped and the
        /// existing connection point receives the new Advise.
        /// </summary>
        public  void add_BeforeColMove(__GridEX_BeforeColMoveEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeColMoveDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removing one BeforeColMove helper when it is the sole entry ends the connection
        /// entirely. The next add of any event must then run Init again.
        /// </summary>
        public  void remove_BeforeColMove(__GridEX_BeforeColMoveEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeColMoveDelegate 
                                && helper.m_BeforeColMoveDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers an AfterColMove delegate. The helper stays advised until a matching
        /// remove_AfterColMove call or Dispose.
        /// </summary>
        public  void add_AfterColMove(__GridEX_AfterColMoveEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterColMoveDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The delegate is compared only against the AfterColMove field. A helper whose
        /// AfterColMove field holds a different delegate is stepped past without change.
        /// </summary>
        public  void remove_AfterColMove(__GridEX_AfterColMoveEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_AfterColMoveDelegate 
                                && helper.m_AfterColMoveDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a BeforeColumnDrag subscription. Like every add here, it takes the lock on this
        /// instance, so it waits while another thread is inside Dispose.
        /// </summary>
        public  void add_BeforeColumnDrag(__GridEX_BeforeColumnDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeColumnDragDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The match test evaluates Equals only after the null test has passed. With list [A: Click
        /// e] and any argument, the loop visits A once and ends with nothing removed.
        /// </summary>
        public  void remove_BeforeColumnDrag(__GridEX_BeforeColumnDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeColumnDragDelegate 
                                && helper.m_BeforeColumnDragDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a BeforeGroupDrag delegate. The cookie is recorded on the helper so later
        /// removal needs no lookup on the COM side.
        /// </summary>
        public  void add_BeforeGroupDrag(__GridEX_BeforeGroupDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeGroupDragDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvise uses the cookie stored at add time. If it throws, the helper is already off the
        /// list and the release step is not reached.
        /// </summary>
        public  void remove_BeforeGroupDrag(__GridEX_BeforeGroupDragEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeGroupDragDelegate 
                                && helper.m_BeforeGroupDragDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds an AfterGroupChange helper. The first add after construction also creates the list,
        /// so the list is null only until then.
        /// </summary>
        public  void add_AfterGroupChange(__GridEX_AfterGroupChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterGroupChangeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: AfterGroupChange d], count 1 leads to Unadvise of A, then
        /// ReleaseComObject, then both fields set to null.
        /// </summary>
        public  void remove_AfterGroupChange(__GridEX_AfterGroupChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_AfterGroupChangeDelegate 
                                && helper.m_AfterGroupChangeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a BeforeGroupChange delegate. Advise is called once for this helper and the
        /// resulting cookie is stored with it.
        /// </summary>
        public  void add_BeforeGroupChange(__GridEX_BeforeGroupChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeGroupChangeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Helpers are matched by delegate equality alone. When several share an equal
        /// BeforeGroupChange delegate, the lowest index wins.
        /// </summary>
        public  void remove_BeforeGroupChange(__GridEX_BeforeGroupChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeGroupChangeDelegate 
                                && helper.m_BeforeGroupChangeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds an AfterDelete subscription to the shared connection. Init runs first when nothing
        /// is connected.
        /// </summary>
        public  void add_AfterDelete(__GridEX_AfterDeleteEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterDeleteDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The release check counts every remaining helper. A single AfterDelete removal with a
        /// KeyDown helper still listed keeps the connection (count 2).
        /// </summary>
        public  void remove_AfterDelete(__GridEX_AfterDeleteEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_AfterDeleteDelegate 
                                && helper.m_AfterDeleteDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a BeforeDelete delegate. This helper is separate from any BeforeDeleteEX
        /// helper, even when both hold the same handler.
        /// </summary>
        public  void add_BeforeDelete(__GridEX_BeforeDeleteEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeDeleteDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes one BeforeDelete helper per call and leaves the others. The connection point is
        /// released only when count was 1 at entry.
        /// </summary>
        public  void remove_BeforeDelete(__GridEX_BeforeDeleteEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_BeforeDeleteDelegate 
                                && helper.m_BeforeDeleteDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a FetchData helper. The helper is kept in the list, which is what lets Dispose
        /// reach its cookie later.
        /// </summary>
        public  void add_FetchData(__GridEX_FetchDataEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_FetchDataDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// With count 0 the scan is skipped, so an empty but non-null list is left as it is, with
        /// the connection point kept.
        /// </summary>
        public  void remove_FetchData(__GridEX_FetchDataEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_FetchDataDelegate 
                                && helper.m_FetchDataDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a FetchIcon delegate through a new connection on the shared point. A second
        /// identical call makes a second connection.
        /// </summary>
        public  void add_FetchIcon(__GridEX_FetchIconEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_FetchIconDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: FetchIcon d, B: FetchIcon d, C: Click e], count is 3. A is
        /// removed first and B stays, so a later call is needed to remove B.
        /// </summary>
        public  void remove_FetchIcon(__GridEX_FetchIconEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_FetchIconDelegate 
                                && helper.m_FetchIconDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds an UnboundDelete subscription. The delegate is assigned only after Advise has
        /// succeeded.
        /// </summary>
        public  void add_UnboundDelete(__GridEX_UnboundDeleteEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundDeleteDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The Equals call runs on the stored UnboundDelete delegate, so passing null can never
        /// match and never throws.
        /// </summary>
        public  void remove_UnboundDelete(__GridEX_UnboundDeleteEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_UnboundDeleteDelegate 
                                && helper.m_UnboundDeleteDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes an UnboundAddNew delegate. Each such helper raises by one the count that
        /// gates the release in every remove method.
        /// </summary>
        public  void add_UnboundAddNew(__GridEX_UnboundAddNewEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundAddNewDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Only the helper at the matched index is removed. The others keep their list positions
        /// apart from the shift RemoveAt makes past that index.
        /// </summary>
        public  void remove_UnboundAddNew(__GridEX_UnboundAddNewEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_UnboundAddNewDelegate 
                                && helper.m_UnboundAddNewDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds an UnboundUpdate helper under the lock, after ensuring that the connection point
        /// and list exist.
        /// </summary>
        public  void add_UnboundUpdate(__GridEX_UnboundUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundUpdateDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A non-matching argument leaves the list and connection point unchanged. The loop ends
        /// when index reaches count.
        /// </summary>
        public  void remove_UnboundUpdate(__GridEX_UnboundUpdateEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_UnboundUpdateDelegate 
                                && helper.m_UnboundUpdateDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a Click delegate. Because Click helpers share the list, they keep the
        /// connection open for every other event kind as well.
        /// </summary>
        public  void add_Click(__GridEX_ClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: Click d] only, count 1 means the match also releases the
        /// connection point. A later add_Click runs Init and Advise from scratch.
        /// </summary>
        public  void remove_Click(__GridEX_ClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_ClickDelegate 
                                && helper.m_ClickDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a DblClick subscription with its own cookie, independent of any Click subscription
        /// that uses the same handler.
        /// </summary>
        public  void add_DblClick(__GridEX_DblClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DblClickDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Searching only the DblClick field keeps a Click helper with the same delegate in place
        /// while this DblClick one is removed.
        /// </summary>
        public  void remove_DblClick(__GridEX_DblClickEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_DblClickDelegate 
                                && helper.m_DblClickDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a KeyDown delegate. The list grows by one, and the helper is advised on the
        /// connection point found by Init.
        /// </summary>
        public  void add_KeyDown(__GridEX_KeyDownEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyDownDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvise is called with the removed KeyDown helper's own cookie. With count above 1 on
        /// entry, the loop then breaks without releasing the point.
        /// </summary>
        public  void remove_KeyDown(__GridEX_KeyDownEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_KeyDownDelegate 
                                && helper.m_KeyDownDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a KeyUp helper. Duplicate registrations are allowed and are tracked as separate
        /// entries.
        /// </summary>
        public  void add_KeyUp(__GridEX_KeyUpEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyUpDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// For the release branch to run, count must be exactly 1. A removal from a two-entry list
        /// leaves one helper and an open connection.
        /// </summary>
        public  void remove_KeyUp(__GridEX_KeyUpEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_KeyUpDelegate 
                                && helper.m_KeyUpDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a MouseDown delegate on a freshly advised helper and appends it to the shared
        /// list.
        /// </summary>
        public  void add_MouseDown(__GridEX_MouseDownEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseDownDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The first MouseDown helper with an equal delegate is removed. Later equal helpers stay
        /// advised.
        /// </summary>
        public  void remove_MouseDown(__GridEX_MouseDownEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_MouseDownDelegate 
                                && helper.m_MouseDownDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a MouseMove subscription. Every such add is one Advise round trip on the connection
        /// point.
        /// </summary>
        public  void add_MouseMove(__GridEX_MouseMoveEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseMoveDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example: with list [A: MouseMove d, B: MouseUp e], removing d at index 0 with count 2
        /// unadvises A and keeps the point, leaving [B].
        /// </summary>
        public  void remove_MouseMove(__GridEX_MouseMoveEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_MouseMoveDelegate 
                                && helper.m_MouseMoveDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a MouseUp delegate. Init is called here only if no connection point is held.
        /// </summary>
        public  void add_MouseUp(__GridEX_MouseUpEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseUpDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A MouseUp helper is matched by Equals on its MouseUp field only. Removing the final
        /// entry also drops the connection point and list.
        /// </summary>
        public  void remove_MouseUp(__GridEX_MouseUpEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_MouseUpDelegate 
                                && helper.m_MouseUpDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a KeyPress helper. Its cookie and delegate stay with it until it is removed or
        /// Dispose unadvises it.
        /// </summary>
        public  void add_KeyPress(__GridEX_KeyPressEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyPressDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Only one KeyPress helper per call is taken out. Repeated adds of the same delegate need
        /// the same number of removes.
        /// </summary>
        public  void remove_KeyPress(__GridEX_KeyPressEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_KeyPressDelegate 
                                && helper.m_KeyPressDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }

        /// <summary>
        /// Registers a FirstItemChange delegate. Like the others, it Advises a new helper and
        /// appends it to the one shared list.
        /// </summary>
        public  void add_FirstItemChange(__GridEX_FirstItemChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                __GridEX_SinkHelper helper = new __GridEX_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_FirstItemChangeDelegate = _delegate;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removing the last FirstItemChange helper releases the connection point only if no helper
        /// of any other kind remains, meaning count was 1.
        /// </summary>
        public  void remove_FirstItemChange(__GridEX_FirstItemChangeEventHandler _delegate)
        {
            lock(this)
            {
                if (null != m_aEventSinkHelpers)
                {
                    int index = 0, count = m_aEventSinkHelpers.Count;
                    if (0 < count)
                    {
                        do
                        {
                            __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                            if (null != helper.m_FirstItemChangeDelegate 
                                && helper.m_FirstItemChangeDelegate.Equals(_delegate))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (1 < count)
                                    break;

                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                        } while(++index < count);
                    }
                }
            }
        }
        /// <summary>
        /// Only stores the container, so no COM call happens until the first add. The cast throws
        /// InvalidCastException when the object does not support IConnectionPointContainer.
        /// </summary>
        public __GridEX_EventProvider(object container)
        {
            // A null container passes this cast and fails only later, when Init calls
            // FindConnectionPoint on it.
            m_ConnectionPointContainer = (IConnectionPointContainer) container;
        }

        /// <summary>
        /// Disposal unadvises every sink and releases the connection point, then stops the garbage
        /// collector from running the finalizer.
        /// </summary>
        public void Dispose()
        {
            // Taken so Dispose cannot run between an add's Advise and its list insertion, which
            // would leave a connection that has no list entry.
            lock(this)
            {
                // A null connection point means nothing is advised, so a second Dispose, or a
                // Dispose before any add, does nothing inside the lock.
                if (null != m_ConnectionPoint)
                {
                    // Count is read without a null test, relying on the list being non-null
                    // whenever the connection point is.
                    int count = m_aEventSinkHelpers.Count;
                    // Walks helpers of every event kind in insertion order. Entries are not
                    // removed one by one, because the whole list is dropped below.
                    for (int index = 0; index < count; index++)
                    {
                        __GridEX_SinkHelper helper = (__GridEX_SinkHelper) m_aEventSinkHelpers[index];
                        // Each helper's cookie ends its own connection. If one Unadvise throws,
                        // the loop stops and both fields stay set, so the later cookies remain
                        // advised.
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    // Released only after every cookie is unadvised, since all the Unadvise calls
                    // go through this same reference.
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    // An add after Dispose finds this field null and calls Init again through the
                    // stored container.
                    m_ConnectionPoint = null;
                    // Dropped together with the connection point, restoring the state the instance
                    // had right after construction.
                    m_aEventSinkHelpers = null;
                }
            }
            // Follows the release so the finalizer does not run for this instance.
            GC.SuppressFinalize(this);
        }
    }
}
