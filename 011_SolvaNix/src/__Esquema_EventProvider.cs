/*
 * Connects .NET delegates to events that a COM object raises through one of its connection points.
 * The constructor keeps the object as an IConnectionPointContainer. The first add_ call runs Init,
 * which looks up the connection point for one fixed event interface and creates the list of sinks.
 * Each add_ call builds its own sink holding one delegate, advises it on that connection point,
 * and stores the returned cookie so the matching remove_ call can unadvise it. Every add_ and
 * remove_ method locks on the instance. When the last sink is removed, the connection point is
 * released and both fields go back to null, so a later add_ starts over with Init.
 */
namespace SolvaNix {
  using System;
  using System.Collections;
  using System.Runtime.InteropServices;
  using System.Runtime.InteropServices.ComTypes;
  internal sealed partial class __Esquema_EventProvider : __Esquema_Event, IDisposable {
    /// <summary>
    /// COM object passed to the constructor, cast to the container interface; Init asks it for the
    /// connection point, and this field is not reassigned after construction.
    /// </summary>
    private IConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Holds one __Esquema_SinkHelper per successful add_ call, in registration order. It is null
    /// until Init runs and is set back to null when the last sink is removed; remove_ methods read
    /// that null as "nothing registered".
    /// </summary>
    private System.Collections.ArrayList m_aEventSinkHelpers;
    /// <summary>
    /// Connection point that every sink is advised on, whatever its event. Null means Init has not
    /// run yet or every sink was removed; add_ methods test it to decide whether to call Init.
    /// </summary>
    private IConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// Replaces both shared fields, so it is only called from add_ methods while they hold the
    /// instance lock.
    /// </summary>
    private void Init() {
      IConnectionPoint pCP = null;
      // The sixteen bytes form the identifier of the event interface whose connection point is
      // requested; the same value is used on every Init.
      Guid guid = new Guid(new byte[] {
                                        (byte)9, (byte)234, (byte)237, (byte)129,
                                        (byte)61, (byte)125, (byte)17, (byte)75,
                                        (byte)160, (byte)224, (byte)118, (byte)186,
                                        (byte)77, (byte)30, (byte)108, (byte)136
                                      });
      // The container returns the connection point for that interface. If the call throws,
      // m_ConnectionPoint stays null and no list is created, so the add_ call that triggered Init
      // fails without registering anything.
      m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
      m_ConnectionPoint = (IConnectionPoint)pCP;
      // Init only runs while m_ConnectionPoint is null, and after a removal that happens only once
      // the previous list has emptied and been discarded, so each connection starts with an empty
      // list.
      m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    /// <summary>
    /// Registers one Click handler by giving it its own sink and advise connection. Adding the same
    /// delegate twice creates two sinks, and each one needs its own remove_Click call.
    /// </summary>
    public void add_Click(__Esquema_ClickEventHandler eh) {
      // Locking on the instance serializes all add_ and remove_ calls, so Init runs once per
      // connection and the list is never changed by two threads at once.
      System.Threading.Monitor.Enter(this);
      try {
        // Lazy setup: the connection point is looked up when the first handler is added, and again
        // after an earlier removal released it.
        if (m_ConnectionPoint == null) Init();
        // Only the Click delegate field is assigned on this sink, which is what lets remove_Click
        // find it later.
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        // Advise hooks the sink to the COM object and returns a cookie. If it throws, the sink is
        // never added to the list, and the finally block still releases the lock.
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        // Unadvise accepts only this cookie, so it is kept with the sink for remove_Click.
        eventSink.m_dwCookie = nCookie;
        eventSink.m_ClickDelegate = eh;
        // Sinks are appended, and remove_ methods scan from the front, so among duplicates the
        // oldest matching registration is removed first.
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Undoes one add_Click. It finds the first sink whose Click delegate equals eh and disconnects
    /// it; if no sinks of any event remain, it also releases the connection point.
    /// </summary>
    public void remove_Click(__Esquema_ClickEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        // A null list means Init never ran or every sink was already removed, so the call returns
        // without touching the COM object.
        if (m_aEventSinkHelpers == null) return;
        // The count is copied into a local so it can be decremented after RemoveAt to tell whether
        // the list is now empty.
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          // Delegate.Equals compares target and method, so a newly built delegate for the same
          // method on the same object matches. The null check skips sinks with no Click delegate,
          // and a null eh never matches.
          if (null != eventSink.m_ClickDelegate && eventSink.m_ClickDelegate.Equals(eh)) 
          {
            // Removing by index inside the loop works because the loop breaks right after, so no
            // shifted index is read.
            m_aEventSinkHelpers.RemoveAt(nCP);
            // Ends the COM connection using the cookie saved by add_Click.
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            // Example: with one Click and one KeyDown sink the count is 2. Removing the Click
            // handler leaves 1, so the connection point is kept. Removing the KeyDown handler next
            // brings it to 0 and releases it.
            if (--nConnectionPoints == 0) 
            {
              // Drops the runtime's reference to the COM connection point. Nulling both fields
              // next makes the following add_ call go through Init again.
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            // Stops after the first match, so a handler added twice must be removed twice.
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a DblClick handler on the same connection point that every other add_ method uses,
    /// storing it in the sink's DblClick field.
    /// </summary>
    public void add_DblClick(__Esquema_DblClickEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        // If an earlier remove_ call released the connection point, Init looks it up anew here.
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        // The delegate field chosen here decides which remove_ method can later match this sink.
        eventSink.m_DblClickDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Only sinks whose DblClick delegate is set can match, since the scan reads that field alone.
    /// </summary>
    public void remove_DblClick(__Esquema_DblClickEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        // Also reached when remove_DblClick runs before any add_ method, because only Init creates
        // the list.
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_DblClickDelegate && eventSink.m_DblClickDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            // The count covers sinks of every event, so removing the last DblClick handler keeps
            // the connection while, for example, a MouseMove sink is still registered.
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a KeyDown handler with its own sink and cookie.
    /// </summary>
    public void add_KeyDown(__Esquema_KeyDownEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        // The null test runs inside the lock, so two threads adding handlers at the same moment
        // cannot both run Init.
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        // Each KeyDown handler gets a separate cookie, so two handlers produce two list entries
        // and two connections on the COM side.
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_KeyDownDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Disconnects the earliest KeyDown sink whose delegate equals eh. Passing a handler that was
    /// never added finds no match and changes nothing.
    /// </summary>
    public void remove_KeyDown(__Esquema_KeyDownEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_KeyDownDelegate && eventSink.m_KeyDownDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            // The list entry is already gone before this call, so if Unadvise throws, the sink is
            // no longer tracked; the finally block still releases the lock.
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a KeyPress handler. The finally block releases the lock even when Init or Advise
    /// throws.
    /// </summary>
    public void add_KeyPress(__Esquema_KeyPressEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_KeyPressDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Removes one KeyPress registration, matched by delegate equality on the sink's KeyPress
    /// field.
    /// </summary>
    public void remove_KeyPress(__Esquema_KeyPressEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_KeyPressDelegate && eventSink.m_KeyPressDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            // Example: with three sinks of mixed events, removing the KeyPress one takes the count
            // from 3 to 2, so the connection stays open.
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a MouseDown handler; a fresh sink is created even if an equal delegate is already
    /// registered.
    /// </summary>
    public void add_MouseDown(__Esquema_MouseDownEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_MouseDownDelegate = eh;
        // Appended after Advise succeeds, so every list entry has a valid cookie.
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Removes the first sink whose MouseDown delegate equals eh, scanning from index 0.
    /// </summary>
    public void remove_MouseDown(__Esquema_MouseDownEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_MouseDownDelegate && eventSink.m_MouseDownDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              // Reached only when this removal empties the list of every event's sinks, not just
              // the MouseDown ones.
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a MouseMove handler on the shared connection point.
    /// </summary>
    public void add_MouseMove(__Esquema_MouseMoveEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_MouseMoveDelegate = eh;
        // The list now holds one more sink than before the call, which the remove_ methods rely on
        // when counting down to empty.
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Disconnects one MouseMove registration; nothing happens if the list is null or no sink
    /// matches.
    /// </summary>
    public void remove_MouseMove(__Esquema_MouseMoveEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_MouseMoveDelegate && eventSink.m_MouseMoveDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            // Decrementing the local count stands in for re-reading the list after RemoveAt.
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a MouseUp handler; the cookie is stored before the sink enters the list.
    /// </summary>
    public void add_MouseUp(__Esquema_MouseUpEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_MouseUpDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Removes one MouseUp sink and, when it was the last sink of any event, releases the COM
    /// connection point.
    /// </summary>
    public void remove_MouseUp(__Esquema_MouseUpEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_MouseUpDelegate && eventSink.m_MouseUpDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              // With the list null, later remove_ calls return at their first check until an add_
              // call runs Init again.
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a KeyUp handler, running Init first if no connection point is held.
    /// </summary>
    public void add_KeyUp(__Esquema_KeyUpEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_KeyUpDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Matches on the KeyUp delegate only and removes at most one sink per call.
    /// </summary>
    public void remove_KeyUp(__Esquema_KeyUpEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_KeyUpDelegate && eventSink.m_KeyUpDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              // Example: add_KeyUp then remove_KeyUp on a fresh provider takes the count from 1 to
              // 0, so the connection point is released right away.
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a CreacionNuevoElemento handler with its own sink and cookie.
    /// </summary>
    public void add_CreacionNuevoElemento(__Esquema_CreacionNuevoElementoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_CreacionNuevoElementoDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Disconnects the oldest sink whose CreacionNuevoElemento delegate equals eh.
    /// </summary>
    public void remove_CreacionNuevoElemento(__Esquema_CreacionNuevoElementoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_CreacionNuevoElementoDelegate && eventSink.m_CreacionNuevoElementoDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            // Release happens only when no sink of any event is left in the list.
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers a PeticionBorrado handler on the shared connection point.
    /// </summary>
    public void add_PeticionBorrado(__Esquema_PeticionBorradoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_PeticionBorradoDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Removes one PeticionBorrado registration; if the same delegate was added twice, one sink
    /// stays connected after this call.
    /// </summary>
    public void remove_PeticionBorrado(__Esquema_PeticionBorradoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_PeticionBorradoDelegate && eventSink.m_PeticionBorradoDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers an EditarElemento handler, creating the connection on first use.
    /// </summary>
    public void add_EditarElemento(__Esquema_EditarElementoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_EditarElementoDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Finds and unadvises the first sink whose EditarElemento delegate equals eh.
    /// </summary>
    public void remove_EditarElemento(__Esquema_EditarElementoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_EditarElementoDelegate && eventSink.m_EditarElementoDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers an ElementoSeleccionado handler with its own advise cookie.
    /// </summary>
    public void add_ElementoSeleccionado(__Esquema_ElementoSeleccionadoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_ElementoSeleccionadoDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Disconnects one ElementoSeleccionado sink, leaving sinks of other events in place.
    /// </summary>
    public void remove_ElementoSeleccionado(__Esquema_ElementoSeleccionadoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_ElementoSeleccionadoDelegate && eventSink.m_ElementoSeleccionadoDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers an AdjuntarArchivo handler; it shares the connection point with every other
    /// event's sinks.
    /// </summary>
    public void add_AdjuntarArchivo(__Esquema_AdjuntarArchivoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_AdjuntarArchivoDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Removes one AdjuntarArchivo registration; the connection point survives while any other sink
    /// remains.
    /// </summary>
    public void remove_AdjuntarArchivo(__Esquema_AdjuntarArchivoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_AdjuntarArchivoDelegate && eventSink.m_AdjuntarArchivoDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers an AdjuntarVer handler through a separate sink and cookie.
    /// </summary>
    public void add_AdjuntarVer(__Esquema_AdjuntarVerEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_AdjuntarVerDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Unadvises the first matching AdjuntarVer sink and stops scanning.
    /// </summary>
    public void remove_AdjuntarVer(__Esquema_AdjuntarVerEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_AdjuntarVerDelegate && eventSink.m_AdjuntarVerDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers an ElementoMovido handler, running Init when no connection point is held.
    /// </summary>
    public void add_ElementoMovido(__Esquema_ElementoMovidoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_ElementoMovidoDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Removes one ElementoMovido sink; an unmatched handler leaves the list unchanged.
    /// </summary>
    public void remove_ElementoMovido(__Esquema_ElementoMovidoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_ElementoMovidoDelegate && eventSink.m_ElementoMovidoDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Registers an ElementoModificado handler on the shared connection point.
    /// </summary>
    public void add_ElementoModificado(__Esquema_ElementoModificadoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try 
      {
        if (m_ConnectionPoint == null) Init();
        __Esquema_SinkHelper eventSink = new __Esquema_SinkHelper();
        int nCookie = 0;
        m_ConnectionPoint.Advise(eventSink, out nCookie);
        eventSink.m_dwCookie = nCookie;
        eventSink.m_ElementoModificadoDelegate = eh;
        m_aEventSinkHelpers.Add(eventSink);
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Disconnects one ElementoModificado registration and releases the connection point if the
    /// list becomes empty.
    /// </summary>
    public void remove_ElementoModificado(__Esquema_ElementoModificadoEventHandler eh) {
      System.Threading.Monitor.Enter(this);
      try {
        if (m_aEventSinkHelpers == null) return;
        int nConnectionPoints = m_aEventSinkHelpers.Count;
        for (int nCP=0; nCP<nConnectionPoints; nCP++) {
          __Esquema_SinkHelper eventSink = (__Esquema_SinkHelper)m_aEventSinkHelpers[nCP];
          if (null != eventSink.m_ElementoModificadoDelegate && eventSink.m_ElementoModificadoDelegate.Equals(eh)) 
          {
            m_aEventSinkHelpers.RemoveAt(nCP);
            m_ConnectionPoint.Unadvise( eventSink.m_dwCookie );
            if (--nConnectionPoints == 0) 
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint    = null;
              m_aEventSinkHelpers  = null;
            }
            break;
          }
        }
      }
      finally {
        System.Threading.Monitor.Exit(this);
      }
    }
    /// <summary>
    /// Only stores the container; no COM call happens until the first add_ method. The cast throws
    /// InvalidCastException if the object does not implement IConnectionPointContainer.
    /// </summary>
    public __Esquema_EventProvider(Object container) {
      m_ConnectionPointContainer = (IConnectionPointContainer)container;
    }
    public void Dispose() {
      // Runs the finalizer's cleanup now rather than waiting for the garbage collector.
      Finalize();
      // Keeps the collector from running that finalizer again when this object is collected.
      System.GC.SuppressFinalize(this);
    }
  }
}
