/*
 * Supplies the project-wide Computer, Application, User, Forms and WebServices objects as static
 * properties, each backed by a ThreadSafeObjectProvider that builds its object with new T() on
 * first read. The provider keeps that object in a thread-static slot, so each thread that reads a
 * property gets and keeps its own instance. MyForms adds a second lazy layer: reading Forms.Form1
 * builds a Form1 if none exists or the last one was disposed, and assigning null disposes it. Form
 * creation is guarded per thread against a form's constructor asking for its own type again.
 */
namespace beep_for_fun.My {
    using global::System;
    
    
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Diagnostics.CodeAnalysis.ExcludeFromCodeCoverage()]
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "8.0.0.0")]
    [global::Microsoft.VisualBasic.HideModuleName()]
    internal sealed class MyProject {
        
        /// <summary>
        /// A provider field holds no object itself. The instance lives in the provider's
        /// thread-static slot for its type argument, so these fields only give the properties a way
        /// to reach GetInstance.
        /// </summary>
        private static readonly global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<MyComputer> m_ComputerObjectProvider = new global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<MyComputer>();
        
        private static readonly global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<MyApplication> m_AppObjectProvider = new global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<MyApplication>();

        private static readonly global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<Microsoft.VisualBasic.ApplicationServices.User> m_UserObjectProvider = new global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<Microsoft.VisualBasic.ApplicationServices.User>();
        
        /// <summary>
        /// Backs Forms. Each thread gets a separate MyForms, and with it a separate m_Form1 field.
        /// </summary>
        private static ThreadSafeObjectProvider<MyForms> m_MyFormsObjectProvider = new global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<MyForms>();
        
        private static readonly global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<MyWebServices> m_MyWebServicesObjectProvider = new global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<MyWebServices>();
        
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Computer")]
        internal static MyComputer Computer {
            get {
                // Returns the calling thread's MyComputer, built on the first read from that
                // thread and reused after that.
                return global::beep_for_fun.My.MyProject.m_ComputerObjectProvider.GetInstance;
            }
        }
        
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Application")]
        internal static MyApplication Application {
            get {
                return global::beep_for_fun.My.MyProject.m_AppObjectProvider.GetInstance;
            }
        }
        
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.User")]
        internal static global::Microsoft.VisualBasic.ApplicationServices.User User {
            get {
                // User comes from the Microsoft.VisualBasic.ApplicationServices library and is
                // built the same lazy per-thread way.
                return global::beep_for_fun.My.MyProject.m_UserObjectProvider.GetInstance;
            }
        }
        
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Forms")]
        internal static MyProject.MyForms Forms {
            get {
                // Because the MyForms object is per thread, Forms.Form1 read on two threads yields
                // two separate forms.
                return global::beep_for_fun.My.MyProject.m_MyFormsObjectProvider.GetInstance;
            }
        }
        
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.WebServices")]
        internal static MyProject.MyWebServices WebServices {
            get {
                return global::beep_for_fun.My.MyProject.m_MyWebServicesObjectProvider.GetInstance;
            }
        }
        
        /// <summary>
        /// The group attribute ties Form-derived types to the Create__Instance__ and
        /// Dispose__Instance__ pair and to the My.MyProject.Forms path.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        [global::Microsoft.VisualBasic.MyGroupCollectionAttribute("System.Windows.Forms.Form", "Create__Instance__", "Dispose__Instance__", "My.MyProject.Forms")]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Diagnostics.CodeAnalysis.ExcludeFromCodeCoverage()]
        internal sealed class MyForms {
            
            /// <summary>
            /// Holds the current Form1. Reading this public field directly never triggers creation,
            /// unlike reading the Form1 property.
            /// </summary>
            public global::beep_for_fun.Form1 m_Form1;
            
            /// <summary>
            /// Per-thread set of form types whose constructors are running. Only the keys matter,
            /// and every value added is null. The set is created on first use in each thread.
            /// </summary>
            [global::System.ThreadStaticAttribute()]
            private static global::System.Collections.Hashtable m_FormBeingCreated;
            
            public global::beep_for_fun.Form1 Form1 {
                [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
                get {
                    // Reassigns the field on each read. Create__Instance__ returns the same form
                    // while it is alive, and a new one if the field is null or the form was
                    // disposed, e.g. after it was closed and disposed.
                    this.m_Form1 = global::beep_for_fun.My.MyProject.MyForms.Create__Instance__(this.m_Form1);
                    return this.m_Form1;
                }
                [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
                set {
                    // Assigning the current value does nothing. This also covers setting null when
                    // no form exists, so Dispose__Instance__ never receives null.
                    if ((value == this.m_Form1)) {
                        return;
                    }
                    // Only null is accepted; any other form raises ArgumentException and the
                    // current form is kept.
                    if ((value != null)) {
                        throw new global::System.ArgumentException("Property can only be set to Nothing");
                    }
                    this.Dispose__Instance__(ref this.m_Form1);
                }
            }
            
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            private static T Create__Instance__<T>(T Instance) where T : global::System.Windows.Forms.Form, new() {
                // This local function is used as an exception filter. It records the exception
                // through ProjectData.SetProjectError and returns true, so the catch below takes
                // every TargetInvocationException, and the recording happens before the stack
                // unwinds.
                bool SetProjectError(global::System.Exception exception) {
                    global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(exception);
                    return true;
                }
                // Only a missing or disposed instance leads to construction; a live one falls
                // through and is returned unchanged at the end.
                if (((Instance == null) 
                            || Instance.IsDisposed)) {
                    // If the type is already in the set, a constructor on this thread is asking
                    // for its own form again, which would recurse without end. That case raises
                    // InvalidOperationException with the WinForms_RecursiveFormCreate resource
                    // message.
                    if ((global::beep_for_fun.My.MyProject.MyForms.m_FormBeingCreated != null)) {
                        if (global::beep_for_fun.My.MyProject.MyForms.m_FormBeingCreated.ContainsKey(typeof(T))) {
                            throw new global::System.InvalidOperationException(global::Microsoft.VisualBasic.CompilerServices.Utils.GetResourceString("WinForms_RecursiveFormCreate"));
                        }
                    }
                    else {
                        global::beep_for_fun.My.MyProject.MyForms.m_FormBeingCreated = new global::System.Collections.Hashtable();
                    }
                    // Marks the type before construction. Add would throw on a duplicate key, but
                    // the check above rules that out.
                    global::beep_for_fun.My.MyProject.MyForms.m_FormBeingCreated.Add(typeof(T), null);
                    try {
                        string ProjectError = null;
                        try {
                            return new T();
                        }
                        catch (global::System.Reflection.TargetInvocationException ex) when (SetProjectError(ex)) {
                            // Without an inner exception there is nothing more to unwrap, so the
                            // original exception is rethrown unchanged.
                            if ((ex.InnerException == null)) {
                                throw;
                            }
                            // Otherwise the inner exception's message is placed into the
                            // WinForms_SeeInnerException resource text, and a new
                            // InvalidOperationException carries the inner exception as its cause.
                            ProjectError = global::Microsoft.VisualBasic.CompilerServices.Utils.GetResourceString("WinForms_SeeInnerException", new string[] {
                                    ex.InnerException.Message});
                            throw new global::System.InvalidOperationException(ProjectError, ex.InnerException);
                        }
                    }
                    finally {
                        // Removing the mark in finally, on success and on failure alike, lets a
                        // later read try to construct the same type again.
                        global::beep_for_fun.My.MyProject.MyForms.m_FormBeingCreated.Remove(typeof(T));
                    }
                }
                return Instance;
            }
            
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            private void Dispose__Instance__<T>(ref T instance) where T : global::System.Windows.Forms.Form {
                // Disposes the form, then clears the caller's field through ref, so the next Form1
                // read builds a new form.
                instance.Dispose();
                instance = null;
            }
            
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public MyForms() {
            }
            
            /// <summary>
            /// These overrides pass straight through to object; EditorBrowsable Never keeps them
            /// out of the editor's member list.
            /// </summary>
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override bool Equals(object o) {
                return base.Equals(o);
            }
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override int GetHashCode() {
                return base.GetHashCode();
            }
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            internal new global::System.Type GetType() {
                // Hides object.GetType with new and returns the MyForms type directly.
                return typeof(global::beep_for_fun.My.MyProject.MyForms);
            }
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override string ToString() {
                return base.ToString();
            }
        }
        
        /// <summary>
        /// This is the group class for SOAP client proxies derived from SoapHttpClientProtocol. It
        /// declares no proxy members, only object overrides and its create and dispose helpers.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        [global::Microsoft.VisualBasic.MyGroupCollectionAttribute("System.Web.Services.Protocols.SoapHttpClientProtocol", "Create__Instance__", "Dispose__Instance__", "")]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Diagnostics.CodeAnalysis.ExcludeFromCodeCoverage()]
        internal sealed class MyWebServices {
            
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override bool Equals(object o) {
                return base.Equals(o);
            }
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            public override int GetHashCode() {
                return base.GetHashCode();
            }
            
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            internal new global::System.Type GetType() {
                return typeof(global::beep_for_fun.My.MyProject.MyWebServices);
            }
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            public override string ToString() {
                return base.ToString();
            }
            
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            private static T Create__Instance__<T>(T instance) where T : new() {
                // Creates a new instance on null and otherwise returns the given one. Unlike the
                // form version, it has no disposed check and no recursion guard.
                if ((instance == null)) {
                    return new T();
                }
                else {
                    return instance;
                }
            }
            
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            private void Dispose__Instance__<T>(ref T instance) {
                // Only resets the reference to default; the object itself is not disposed.
                instance = default(T);
            }
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            public MyWebServices() {
            }
        }
        
        [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Diagnostics.CodeAnalysis.ExcludeFromCodeCoverage()]
        internal sealed class ThreadSafeObjectProvider<T> where T : new() {
            
            /// <summary>
            /// The field is static in a generic class, so there is one slot per type argument, and
            /// ThreadStatic makes that one slot per thread. Two providers of the same T share it.
            /// Each thread starts with default(T), which is null for these class types.
            /// </summary>
            [global::System.ThreadStaticAttribute()]
            private static T m_ThreadStaticValue;
            
            internal T GetInstance {
                [global::System.Diagnostics.DebuggerHiddenAttribute()]
                get {
                    // A thread's first read finds null and builds the object, and later reads on
                    // that thread return the same one. There is no lock, and no other thread can
                    // read or write this slot.
                    if ((global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<T>.m_ThreadStaticValue == null)) {
                        global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<T>.m_ThreadStaticValue = new T();
                    }
                    return global::beep_for_fun.My.MyProject.ThreadSafeObjectProvider<T>.m_ThreadStaticValue;
                }
            }

            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            public ThreadSafeObjectProvider() {
            }
        }
    }
}
