#!/bin/bash
# The test network, made of network namespaces on this machine (run as root): "pc", the PC side
# (10.77.0.1 on vpc), and "dev", the device side (vdev), joined by a veth pair. The tools' broadcasts
# reach only these namespaces. Optionally starts the panel stand-in on the device side, then runs the
# given command on the PC side and removes the namespaces again.
#   stubs/testnet.sh [--second-adapter] [--panels "zenrodex@10.77.0.2 elrinix@10.77.0.4"] command...
# --second-adapter gives the PC side a second adapter (vpc2, 10.78.0.1, a veth pair within "pc") so that the tools ask for one.
# The panels' DSP address starts as 10.77.0.50:10055, an address that nothing holds.
here=$(cd "$(dirname "$0")" && pwd)
second=0
panels=""
while [ $# -gt 0 ]; do
    case "$1" in
        --second-adapter) second=1; shift ;;
        --panels) panels="$2"; shift 2 ;;
        *) break ;;
    esac
done
cleanup() {
    [ -n "$standin" ] && kill "$standin" 2>/dev/null
    ip netns del pc 2>/dev/null
    ip netns del dev 2>/dev/null
    rm -rf /etc/netns/pc
}
cleanup
trap cleanup EXIT
ip netns add pc
ip netns add dev
ip link add vpc type veth peer name vdev
ip link set vpc netns pc
ip link set vdev netns dev
ip -n pc addr add 10.77.0.1/24 dev vpc
ip -n pc link set vpc up
ip -n dev link set vdev up
ip -n pc link set lo up
ip -n dev link set lo up
ip netns exec dev sysctl -qw net.ipv4.conf.all.promote_secondaries=1
ip -n pc route add default dev vpc
mkdir -p /etc/netns/pc
printf '127.0.0.1 localhost\n10.77.0.1 %s\n' "$(hostname)" > /etc/netns/pc/hosts
if [ "$second" = 1 ]; then
    ip -n pc link add vpc2 type veth peer name vpc3
    ip -n pc link set vpc3 up
    ip -n pc addr add 10.78.0.1/24 dev vpc2
    ip -n pc link set vpc2 up
fi
if [ -n "$panels" ]; then
    for panel in $panels; do
        ip -n dev addr add "${panel#*@}/24" dev vdev
    done
    ip netns exec dev mono "$here/PanelStandIn/bin/Debug/PanelStandIn.exe" --dsp=10.77.0.50:10055 $panels &
    standin=$!
    sleep 1
fi
ip netns exec pc "$@"
