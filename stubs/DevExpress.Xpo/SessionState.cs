// Stand-in for the persistence library's simple-object contract and session state stack that fragment 054's ObjectsStateManager uses.
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using DevExpress.Xpo.Helpers;

namespace DevExpress.Xpo {
    /// <summary>A persistent object: it knows its session and its class info.</summary>
    public interface IXPSimpleObject : ISessionProvider, IXPClassInfoProvider { }
}

namespace DevExpress.Xpo.Helpers {
    /// <summary>What a session is doing at the moment; states nest.</summary>
    public enum SessionState { Empty, ReloadChanged, Loading, CommitChanges }
    /// <summary>The states each session is in, innermost last; Leave must name the state Enter put on top.</summary>
    public static class SessionStateStack {
        static readonly ConditionalWeakTable<Session, Stack<SessionState>> stacks = new ConditionalWeakTable<Session, Stack<SessionState>>();
        public static void Enter(Session session, SessionState state) {
            lock(stacks) stacks.GetOrCreateValue(session).Push(state);
        }
        public static void Leave(Session session, SessionState state) {
            lock(stacks) {
                Stack<SessionState> stack;
                if(!stacks.TryGetValue(session, out stack) || stack.Count == 0 || stack.Peek() != state) {
                    throw new InvalidOperationException(string.Format("The session is not in the '{0}' state.", state));
                }
                stack.Pop();
            }
        }
        public static bool IsInState(Session session, SessionState state) {
            lock(stacks) {
                Stack<SessionState> stack;
                return stacks.TryGetValue(session, out stack) && stack.Contains(state);
            }
        }
    }
}
