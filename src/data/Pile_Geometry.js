// 杭の立体。座標は cm（ELTENIA_SI4.js が m を 100 倍、mm を 1/10 にして渡す）。
// 画面の x は模式図の横座標の符号を反転したもの（上部工の外形 draw_jbk と同じ）、y は標高、z は法線方向。
// 杭の基点（上部工下面の高さ yp、岸沖方向 -ss、法線方向 kp）から、杭頭は軸に沿って上へ Lemb、
// 杭先端は下へ Lbelow。軸は鉛直から傾斜角 angle（度）だけ倒れ、下向きの向きは (sin, -cos, 0)。

// 杭の種類（0 = 鋼管杭、1 = 鋼管ソイル杭）ごとの色
var PILE_COLORS = [0x3f6fb5, 0x9a7446];

function pile_material(ktp, opacity) {
  var color = PILE_COLORS[ktp] !== undefined ? PILE_COLORS[ktp] : PILE_COLORS[0];
  return new THREE.MeshPhongMaterial({
    color: color,
    side: THREE.DoubleSide,
    transparent: opacity < 1,
    opacity: opacity
  });
}

// 基点に置き、軸の傾きだけ z 軸回りに回した入れ物。杭の部材は軸を局所 y（上向き）にして入れる。
function pile_group(angle, ss, yp, kp) {
  var group = new THREE.Group();
  group.position.set(-ss, yp, kp);
  group.rotation.z = angle * Math.PI / 180;
  return group;
}

// 外径 dia、肉厚 t の鋼管を局所 y0 から y1 まで（t が 0 以下か半径以上なら中実）
function pipe_mesh(dia, t, y0, y1, material) {
  var ro = dia / 2;
  var shape = new THREE.Shape();
  shape.absarc(0, 0, ro, 0, Math.PI * 2, false);
  if (t > 0 && t < ro) {
    var hole = new THREE.Path();
    hole.absarc(0, 0, ro - t, 0, Math.PI * 2, true);
    shape.holes.push(hole);
  }
  var geom = new THREE.ExtrudeGeometry(shape, { amount: y1 - y0, bevelEnabled: false, curveSegments: 40, steps: 1 });
  // 押し出し方向 z を杭軸 y に向け、y0 へ移す
  geom.rotateX(-Math.PI / 2);
  geom.translate(0, y0, 0);
  return new THREE.Mesh(geom, material);
}

// 鋼管杭：外径 dia、肉厚 t1（上杭）と t2（下杭）、基点から上の長さ Lemb と下の長さ Lbelow、
// 下杭の長さ Llower（0 なら継手なし）、傾斜角 angle、杭の種類 ktp（上杭）と ktp2（下杭）、
// 基点 ss, yp, kp、不透明度 opacity。
function set_create_pile(dia, t1, t2, Lemb, Lbelow, Llower, angle, ktp, ktp2, ss, yp, kp, opacity) {
  var group = pile_group(angle, ss, yp, kp);
  if (!(dia > 0) || !(Lemb + Lbelow > 0)) return group;
  var top = Lemb, bottom = -Lbelow;
  if (Llower > 0 && Llower < Lemb + Lbelow) {
    var joint = bottom + Llower;
    group.add(pipe_mesh(dia, t2, bottom, joint, pile_material(ktp2, opacity)));
    group.add(pipe_mesh(dia, t1, joint, top, pile_material(ktp, opacity)));
  } else {
    group.add(pipe_mesh(dia, t1, bottom, top, pile_material(ktp, opacity)));
  }
  return group;
}

// H 形鋼杭：高さ H、幅 B、ウェブ厚 tw、フランジ厚 tf、基点から上の長さ Lemb と下の長さ Lbelow、
// 傾斜角 angle、設置方向 dir（0 = 高さ H を岸沖方向、それ以外 = 幅 B を岸沖方向）、基点 ss, yp, kp、
// 不透明度 opacity。
function set_create_Hpile(H, B, tw, tf, Lemb, Lbelow, angle, dir, ss, yp, kp, opacity) {
  var group = pile_group(angle, ss, yp, kp);
  if (!(H > 0 && B > 0) || !(Lemb + Lbelow > 0)) return group;
  var h = H / 2, b = B / 2, w = Math.min(tw, B) / 2, f = Math.min(tf, h);
  // 断面（局所 x = 高さ方向、z = 幅方向）の外周 12 点
  var sec = [[-h, -b], [-h + f, -b], [-h + f, -w], [h - f, -w], [h - f, -b], [h, -b],
             [h, b], [h - f, b], [h - f, w], [-h + f, w], [-h + f, b], [-h, b]];
  if (dir !== 0) sec = sec.map(function (p) { return [p[1], p[0]]; });
  var geom = PolyCube_Geometry(sec, -Lbelow, Lemb, 0);
  group.add(new THREE.Mesh(geom, pile_material(0, opacity)));
  return group;
}
